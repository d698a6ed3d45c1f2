Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the running totals on a two-section share capital form current by recomputing them
    ''' whenever certain input boxes change. Each handler reads the raw text of every input box in
    ''' its section, converts it with Val, and writes both a subtotal and the section's net figure
    ''' back into read-out boxes. A handler on a component box refreshes the component subtotal and
    ''' the net. A handler on a deduction box refreshes the deduction subtotal and the net. The net
    ''' is always rebuilt from the input boxes rather than from the subtotal boxes, so the two
    ''' statements in each handler can run in either order.
    ''' </summary>
    Private Sub ful(sender As Object, e As EventArgs) Handles __n37bb3b15f28a17babc239305.TextChanged
        ' Val reads only the leading numeric part of each box and returns a Double, so an empty or
        ' non-numeric box counts as 0, "12abc" counts as 12, and "1,000" counts as 1 because the
        ' comma stops parsing. Example: component boxes holding 100 and 50 with the other eight
        ' empty give a component total of 150.
        CType(__n97eafe52c20479ce5d2e4479, TextBox).Text = Val(CType(__n9b0d9ea2b13953454052944b, TextBox).Text) + Val(CType(__n218dce40be32f613cff79013, TextBox).Text) + Val(CType(__n9385514d971afeefb74d9e1a, TextBox).Text) + Val(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + Val(CType(__nd41ab920863795a707bd1797, TextBox).Text) + Val(CType(__n91f2c23bfd965fd6fbf8c7b3, TextBox).Text) + Val(CType(__nce175b867a1e88f9a5799858, TextBox).Text) + Val(CType(__n047da525b8931691a621d885, TextBox).Text) + Val(CType(__n37bb3b15f28a17babc239305, TextBox).Text) + Val(CType(__n2fa1b377bf67309f65e5e7bc, TextBox).Text)
        ' The net adds one extra box, __nca6c6588fa01171b20074034, which is not part of the
        ' component total, then subtracts the four deductions as one sum. Example: extra 20,
        ' components 150, deductions 30 gives 20 + 150 - 30 = 140.
        CType(__n556fc67dccaa745d4770d698, TextBox).Text = Val(CType(__nca6c6588fa01171b20074034, TextBox).Text) + Val(CType(__n9b0d9ea2b13953454052944b, TextBox).Text) + Val(CType(__n218dce40be32f613cff79013, TextBox).Text) + Val(CType(__n9385514d971afeefb74d9e1a, TextBox).Text) + Val(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + Val(CType(__nd41ab920863795a707bd1797, TextBox).Text) + Val(CType(__n91f2c23bfd965fd6fbf8c7b3, TextBox).Text) + Val(CType(__nce175b867a1e88f9a5799858, TextBox).Text) + Val(CType(__n047da525b8931691a621d885, TextBox).Text) + Val(CType(__n37bb3b15f28a17babc239305, TextBox).Text) + Val(CType(__n2fa1b377bf67309f65e5e7bc, TextBox).Text) - (Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text))
    End Sub

    ''' <summary>
    ''' Runs when __n2fa1b377bf67309f65e5e7bc, the last of the ten section-one components, changes,
    ''' and performs the same two recalculations as ful.
    ''' </summary>
    Private Sub fum(sender As Object, e As EventArgs) Handles __n2fa1b377bf67309f65e5e7bc.TextChanged, __n2ecc640698d4b261e06ed01d.TextChanged, __nd41ab920863795a707bd1797.TextChanged, __n91f2c23bfd965fd6fbf8c7b3.TextChanged, __nce175b867a1e88f9a5799858.TextChanged
        ' The ten section-one components are summed in the same order as in ful, so both handlers
        ' write identical totals for the same inputs.
        CType(__n97eafe52c20479ce5d2e4479, TextBox).Text = Val(CType(__n9b0d9ea2b13953454052944b, TextBox).Text) + Val(CType(__n218dce40be32f613cff79013, TextBox).Text) + Val(CType(__n9385514d971afeefb74d9e1a, TextBox).Text) + Val(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + Val(CType(__nd41ab920863795a707bd1797, TextBox).Text) + Val(CType(__n91f2c23bfd965fd6fbf8c7b3, TextBox).Text) + Val(CType(__nce175b867a1e88f9a5799858, TextBox).Text) + Val(CType(__n047da525b8931691a621d885, TextBox).Text) + Val(CType(__n37bb3b15f28a17babc239305, TextBox).Text) + Val(CType(__n2fa1b377bf67309f65e5e7bc, TextBox).Text)
        ' This net expression must stay identical to the one in the other section-one handlers, or
        ' the figure shown would depend on which box was edited last.
        CType(__n556fc67dccaa745d4770d698, TextBox).Text = Val(CType(__nca6c6588fa01171b20074034, TextBox).Text) + Val(CType(__n9b0d9ea2b13953454052944b, TextBox).Text) + Val(CType(__n218dce40be32f613cff79013, TextBox).Text) + Val(CType(__n9385514d971afeefb74d9e1a, TextBox).Text) + Val(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + Val(CType(__nd41ab920863795a707bd1797, TextBox).Text) + Val(CType(__n91f2c23bfd965fd6fbf8c7b3, TextBox).Text) + Val(CType(__nce175b867a1e88f9a5799858, TextBox).Text) + Val(CType(__n047da525b8931691a621d885, TextBox).Text) + Val(CType(__n37bb3b15f28a17babc239305, TextBox).Text) + Val(CType(__n2fa1b377bf67309f65e5e7bc, TextBox).Text) - (Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text))
    End Sub

    ''' <summary>
    ''' Runs when a section-one deduction box changes, so it refreshes the deduction subtotal
    ''' instead of the component subtotal.
    ''' </summary>
    Private Sub fun(sender As Object, e As EventArgs) Handles __n67df21b268fabeed13b2f2e4.TextChanged, __n6c166939bbd94a6b63f83d11.TextChanged
        ' Sums the four section-one deduction boxes into __n5afca95c7d5190420fa373fe. Empty boxes
        ' count as 0, so a single deduction of 30 shows 30.
        CType(__n5afca95c7d5190420fa373fe, TextBox).Text = Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text)
        ' The component subtotal box is not rewritten here. The net still picks up the current
        ' components because it reads each component box directly.
        CType(__n556fc67dccaa745d4770d698, TextBox).Text = Val(CType(__nca6c6588fa01171b20074034, TextBox).Text) + Val(CType(__n9b0d9ea2b13953454052944b, TextBox).Text) + Val(CType(__n218dce40be32f613cff79013, TextBox).Text) + Val(CType(__n9385514d971afeefb74d9e1a, TextBox).Text) + Val(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + Val(CType(__nd41ab920863795a707bd1797, TextBox).Text) + Val(CType(__n91f2c23bfd965fd6fbf8c7b3, TextBox).Text) + Val(CType(__nce175b867a1e88f9a5799858, TextBox).Text) + Val(CType(__n047da525b8931691a621d885, TextBox).Text) + Val(CType(__n37bb3b15f28a17babc239305, TextBox).Text) + Val(CType(__n2fa1b377bf67309f65e5e7bc, TextBox).Text) - (Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text))
    End Sub

    ''' <summary>
    ''' Mirrors fun for the third section-one deduction box, with the same pair of recalculations.
    ''' </summary>
    Private Sub fuo(sender As Object, e As EventArgs) Handles __n9c85ae29c8bdc4831e0bebe9.TextChanged
        ' The CType casts throw InvalidCastException if any of these fields holds a control that
        ' is not a TextBox, and the handler then stops before updating the net.
        CType(__n5afca95c7d5190420fa373fe, TextBox).Text = Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text)
        ' A negative figure typed into a deduction box is parsed by Val as negative, so it raises
        ' the net instead of lowering it.
        CType(__n556fc67dccaa745d4770d698, TextBox).Text = Val(CType(__nca6c6588fa01171b20074034, TextBox).Text) + Val(CType(__n9b0d9ea2b13953454052944b, TextBox).Text) + Val(CType(__n218dce40be32f613cff79013, TextBox).Text) + Val(CType(__n9385514d971afeefb74d9e1a, TextBox).Text) + Val(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + Val(CType(__nd41ab920863795a707bd1797, TextBox).Text) + Val(CType(__n91f2c23bfd965fd6fbf8c7b3, TextBox).Text) + Val(CType(__nce175b867a1e88f9a5799858, TextBox).Text) + Val(CType(__n047da525b8931691a621d885, TextBox).Text) + Val(CType(__n37bb3b15f28a17babc239305, TextBox).Text) + Val(CType(__n2fa1b377bf67309f65e5e7bc, TextBox).Text) - (Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text))
    End Sub

    ''' <summary>
    ''' Mirrors fun and fuo for the fourth section-one deduction box.
    ''' </summary>
    Private Sub fup(sender As Object, e As EventArgs) Handles __nab34c342b3b99152861b162b.TextChanged
        ' Assigning the Double result to Text converts it to a string, so a zero sum shows as "0"
        ' rather than an empty box.
        CType(__n5afca95c7d5190420fa373fe, TextBox).Text = Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text)
        ' If deductions exceed the extra box plus components, the net goes below zero. Example: 0
        ' + 100 - 150 shows -50.
        CType(__n556fc67dccaa745d4770d698, TextBox).Text = Val(CType(__nca6c6588fa01171b20074034, TextBox).Text) + Val(CType(__n9b0d9ea2b13953454052944b, TextBox).Text) + Val(CType(__n218dce40be32f613cff79013, TextBox).Text) + Val(CType(__n9385514d971afeefb74d9e1a, TextBox).Text) + Val(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + Val(CType(__nd41ab920863795a707bd1797, TextBox).Text) + Val(CType(__n91f2c23bfd965fd6fbf8c7b3, TextBox).Text) + Val(CType(__nce175b867a1e88f9a5799858, TextBox).Text) + Val(CType(__n047da525b8931691a621d885, TextBox).Text) + Val(CType(__n37bb3b15f28a17babc239305, TextBox).Text) + Val(CType(__n2fa1b377bf67309f65e5e7bc, TextBox).Text) - (Val(CType(__n6c166939bbd94a6b63f83d11, TextBox).Text) + Val(CType(__n67df21b268fabeed13b2f2e4, TextBox).Text) + Val(CType(__n9c85ae29c8bdc4831e0bebe9, TextBox).Text) + Val(CType(__nab34c342b3b99152861b162b, TextBox).Text))
    End Sub

    ''' <summary>
    ''' Handles the first component box of section two, whose boxes are entirely separate from
    ''' section one's, and recomputes that section's component subtotal and net.
    ''' </summary>
    Private Sub fuq(sender As Object, e As EventArgs) Handles __n131cb2a662cfa434ccfd981f.TextChanged
        ' Sums the ten section-two component boxes into __n3c71c1a61228bd976f7a3e0f, using the
        ' same Val parsing rules as section one.
        CType(__n3c71c1a61228bd976f7a3e0f, TextBox).Text = Val(CType(__n131cb2a662cfa434ccfd981f, TextBox).Text) + Val(CType(__n453c5964ad7110b8e05e51d3, TextBox).Text) + Val(CType(__nc42522128b49193de8cd45d8, TextBox).Text) + Val(CType(__n39d286a801db89a2f9790778, TextBox).Text) + Val(CType(__nd388221116240aed3ee378a5, TextBox).Text) + Val(CType(__naa885d1d2fc9879a4af1d726, TextBox).Text) + Val(CType(__n5ed9f33e4b004682e03bed14, TextBox).Text) + Val(CType(__n53bd9133146631a2a2a89188, TextBox).Text) + Val(CType(__n83cc0c779806c41457a9e876, TextBox).Text) + Val(CType(__n1d862ab0c2c6246bdfa5a7e5, TextBox).Text)
        ' The section-two net adds __nce43ee4403938454977cd110, which is left out of the component
        ' subtotal, then subtracts the four deductions. Here their sum is wrapped in an extra Val
        ' call, whereas section one groups it in parentheses.
        CType(__n742ef2bb209e9ea73760a276, TextBox).Text = Val(CType(__nce43ee4403938454977cd110, TextBox).Text) + Val(CType(__n131cb2a662cfa434ccfd981f, TextBox).Text) + Val(CType(__n453c5964ad7110b8e05e51d3, TextBox).Text) + Val(CType(__nc42522128b49193de8cd45d8, TextBox).Text) + Val(CType(__n39d286a801db89a2f9790778, TextBox).Text) + Val(CType(__nd388221116240aed3ee378a5, TextBox).Text) + Val(CType(__naa885d1d2fc9879a4af1d726, TextBox).Text) + Val(CType(__n5ed9f33e4b004682e03bed14, TextBox).Text) + Val(CType(__n53bd9133146631a2a2a89188, TextBox).Text) + Val(CType(__n83cc0c779806c41457a9e876, TextBox).Text) + Val(CType(__n1d862ab0c2c6246bdfa5a7e5, TextBox).Text) - Val(Val(CType(__n9fb9d223021739797a567e44, TextBox).Text) + Val(CType(__n4a35ad75f928b2364bae7003, TextBox).Text) + Val(CType(__n60f36778672960a29dea1793, TextBox).Text) + Val(CType(__n05565904fe65aa6c49626e54, TextBox).Text))
    End Sub

    ''' <summary>
    ''' Handles the first section-two deduction box, so it refreshes the deduction subtotal and net
    ''' but leaves the component subtotal as it was.
    ''' </summary>
    Private Sub fur(sender As Object, e As EventArgs) Handles __n9fb9d223021739797a567e44.TextChanged
        ' Writes the total of the four section-two deductions to __nee3747da99ef96634d147b4b.
        ' Example: 10 and 5 with two empty boxes give 15.
        CType(__nee3747da99ef96634d147b4b, TextBox).Text = Val(CType(__n9fb9d223021739797a567e44, TextBox).Text) + Val(CType(__n4a35ad75f928b2364bae7003, TextBox).Text) + Val(CType(__n60f36778672960a29dea1793, TextBox).Text) + Val(CType(__n05565904fe65aa6c49626e54, TextBox).Text)
        ' Same net expression as fuq, rebuilt from the input boxes, so it reflects the new
        ' deduction value immediately.
        CType(__n742ef2bb209e9ea73760a276, TextBox).Text = Val(CType(__nce43ee4403938454977cd110, TextBox).Text) + Val(CType(__n131cb2a662cfa434ccfd981f, TextBox).Text) + Val(CType(__n453c5964ad7110b8e05e51d3, TextBox).Text) + Val(CType(__nc42522128b49193de8cd45d8, TextBox).Text) + Val(CType(__n39d286a801db89a2f9790778, TextBox).Text) + Val(CType(__nd388221116240aed3ee378a5, TextBox).Text) + Val(CType(__naa885d1d2fc9879a4af1d726, TextBox).Text) + Val(CType(__n5ed9f33e4b004682e03bed14, TextBox).Text) + Val(CType(__n53bd9133146631a2a2a89188, TextBox).Text) + Val(CType(__n83cc0c779806c41457a9e876, TextBox).Text) + Val(CType(__n1d862ab0c2c6246bdfa5a7e5, TextBox).Text) - Val(Val(CType(__n9fb9d223021739797a567e44, TextBox).Text) + Val(CType(__n4a35ad75f928b2364bae7003, TextBox).Text) + Val(CType(__n60f36778672960a29dea1793, TextBox).Text) + Val(CType(__n05565904fe65aa6c49626e54, TextBox).Text))
    End Sub

    ''' <summary>
    ''' Handles the second section-two component box, duplicating fuq so that editing either box
    ''' produces the same totals.
    ''' </summary>
    Private Sub fus(sender As Object, e As EventArgs) Handles __n453c5964ad7110b8e05e51d3.TextChanged, __n39d286a801db89a2f9790778.TextChanged, __nd388221116240aed3ee378a5.TextChanged, __naa885d1d2fc9879a4af1d726.TextChanged, __n5ed9f33e4b004682e03bed14.TextChanged
        ' Uses the same ten-term sum as fuq. A change to the component list must be made in both
        ' handlers to keep the subtotal consistent.
        CType(__n3c71c1a61228bd976f7a3e0f, TextBox).Text = Val(CType(__n131cb2a662cfa434ccfd981f, TextBox).Text) + Val(CType(__n453c5964ad7110b8e05e51d3, TextBox).Text) + Val(CType(__nc42522128b49193de8cd45d8, TextBox).Text) + Val(CType(__n39d286a801db89a2f9790778, TextBox).Text) + Val(CType(__nd388221116240aed3ee378a5, TextBox).Text) + Val(CType(__naa885d1d2fc9879a4af1d726, TextBox).Text) + Val(CType(__n5ed9f33e4b004682e03bed14, TextBox).Text) + Val(CType(__n53bd9133146631a2a2a89188, TextBox).Text) + Val(CType(__n83cc0c779806c41457a9e876, TextBox).Text) + Val(CType(__n1d862ab0c2c6246bdfa5a7e5, TextBox).Text)
        ' Repeats the section-two net formula. Example: extra 0, components 200, deductions 15
        ' gives 185.
        CType(__n742ef2bb209e9ea73760a276, TextBox).Text = Val(CType(__nce43ee4403938454977cd110, TextBox).Text) + Val(CType(__n131cb2a662cfa434ccfd981f, TextBox).Text) + Val(CType(__n453c5964ad7110b8e05e51d3, TextBox).Text) + Val(CType(__nc42522128b49193de8cd45d8, TextBox).Text) + Val(CType(__n39d286a801db89a2f9790778, TextBox).Text) + Val(CType(__nd388221116240aed3ee378a5, TextBox).Text) + Val(CType(__naa885d1d2fc9879a4af1d726, TextBox).Text) + Val(CType(__n5ed9f33e4b004682e03bed14, TextBox).Text) + Val(CType(__n53bd9133146631a2a2a89188, TextBox).Text) + Val(CType(__n83cc0c779806c41457a9e876, TextBox).Text) + Val(CType(__n1d862ab0c2c6246bdfa5a7e5, TextBox).Text) - Val(Val(CType(__n9fb9d223021739797a567e44, TextBox).Text) + Val(CType(__n4a35ad75f928b2364bae7003, TextBox).Text) + Val(CType(__n60f36778672960a29dea1793, TextBox).Text) + Val(CType(__n05565904fe65aa6c49626e54, TextBox).Text))
    End Sub

    ''' <summary>
    ''' First column of the grid that ftd fills: the same recalculation as fum, for its own ten
    ''' components, four deductions, opening box and totals.
    ''' </summary>
    Private Sub Column1Component_TextChanged(sender As Object, e As EventArgs) Handles __n167fa3bd837a7c1db48f1fdd.TextChanged, __n9429193a40303966886d9f1d.TextChanged, __na5d1bfc41f7c667e3904d7c6.TextChanged, __nbe6554d953b60391e44550af.TextChanged
        __n8d5e7ecfce08e1f05caf21a2.Text = Val(__ncf13d96a83a46484f881f389.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) + Val(__ned84881810218c8698a054fd.Text) + Val(__n167fa3bd837a7c1db48f1fdd.Text) + Val(__n9429193a40303966886d9f1d.Text) + Val(__na5d1bfc41f7c667e3904d7c6.Text) + Val(__ne4c4dc8820db4972223043f6.Text) + Val(__n47f844a39ac23142445523cb.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__nbe6554d953b60391e44550af.Text)
        __nba3f41a0f9a89d07b7bfb26e.Text = Val(__n0d8956e2d0bb1d75564b4539.Text) + Val(__ncf13d96a83a46484f881f389.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) + Val(__ned84881810218c8698a054fd.Text) + Val(__n167fa3bd837a7c1db48f1fdd.Text) + Val(__n9429193a40303966886d9f1d.Text) + Val(__na5d1bfc41f7c667e3904d7c6.Text) + Val(__ne4c4dc8820db4972223043f6.Text) + Val(__n47f844a39ac23142445523cb.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__nbe6554d953b60391e44550af.Text) - (Val(__n7991e5727f4e5f4d6d8e679e.Text) + Val(__n97593e9d571686f39790eeee.Text) + Val(__n330f727f4b59150983aa6292.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text))
    End Sub

    ''' <summary>
    ''' Deductions of the first column, as fun does for section one.
    ''' </summary>
    Private Sub Column1Deduction_TextChanged(sender As Object, e As EventArgs) Handles __n7991e5727f4e5f4d6d8e679e.TextChanged, __n97593e9d571686f39790eeee.TextChanged, __n330f727f4b59150983aa6292.TextChanged, __n5ea6d85d0fbe5fe428c0ac09.TextChanged
        __nfd43c46a32827174ded67c66.Text = Val(__n7991e5727f4e5f4d6d8e679e.Text) + Val(__n97593e9d571686f39790eeee.Text) + Val(__n330f727f4b59150983aa6292.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text)
        __nba3f41a0f9a89d07b7bfb26e.Text = Val(__n0d8956e2d0bb1d75564b4539.Text) + Val(__ncf13d96a83a46484f881f389.Text) + Val(__n1b660866f12d0bbf96a8dbde.Text) + Val(__ned84881810218c8698a054fd.Text) + Val(__n167fa3bd837a7c1db48f1fdd.Text) + Val(__n9429193a40303966886d9f1d.Text) + Val(__na5d1bfc41f7c667e3904d7c6.Text) + Val(__ne4c4dc8820db4972223043f6.Text) + Val(__n47f844a39ac23142445523cb.Text) + Val(__n7a4f21b2c6b9c69afb76b227.Text) + Val(__nbe6554d953b60391e44550af.Text) - (Val(__n7991e5727f4e5f4d6d8e679e.Text) + Val(__n97593e9d571686f39790eeee.Text) + Val(__n330f727f4b59150983aa6292.Text) + Val(__n5ea6d85d0fbe5fe428c0ac09.Text))
    End Sub

End Class
