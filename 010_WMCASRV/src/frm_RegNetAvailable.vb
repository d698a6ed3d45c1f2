''' <summary>
''' Has no code of its own; its borderless notice with ID and key labels is built entirely by
''' designer layout.
''' </summary>
Public Class frm_RegNetAvailable

End Class
