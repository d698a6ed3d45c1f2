''' <summary>
''' Borderless centered panel whose two Public labels other code can fill.
''' </summary>
Public Class frm_RegNetAvailable

End Class
