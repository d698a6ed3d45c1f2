''' <summary>
''' Adds no members; the MDI layout and menus come from InitializeComponent.
''' </summary>
Public Class frm_main1


End Class
