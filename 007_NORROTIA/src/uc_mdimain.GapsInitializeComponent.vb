' Members that uc_mdimain.Designer.vb uses and no piece of uc_MdiMain declares, written from its caller.
Partial Class uc_MdiMain
    ' The designer procedure of this control is InitializeControls.
    Private Sub InitializeComponent()
        InitializeControls()
    End Sub
End Class
