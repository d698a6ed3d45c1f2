' More members Frm_AuditorMaster uses and no piece declares, written from their callers.
Partial Public Class Frm_AuditorMaster
    Private NotInheritable Class ComboLoader
        ' The list this combo offers is a value the code hides: the combo is only emptied.
        Public Shared Sub LoadCombo(ByVal cmb As WebControl.WebCombo)
            cmb.Items.Clear()
            cmb.ItemData.Clear()
        End Sub
    End Class

    ' The designer's controls are made here: no piece holds the constructor that calls InitializeComponent.
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
