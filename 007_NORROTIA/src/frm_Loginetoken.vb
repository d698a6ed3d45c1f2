''' <summary>
''' Adds no members; all controls and layout come from InitializeComponent.
''' </summary>
Public Class frm_Loginetoken

End Class
