''' <summary>
''' Empty code-behind for the borderless access-rights expiry notice; its layout is designer-only.
''' </summary>
Public Class frmRegExpire

End Class
