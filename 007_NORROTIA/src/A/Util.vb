''' <summary>
''' The session values the debenture-transfer screen reads as Util.X, joined to the program's own:
''' the caption, the user who logged in and the financial year. Declared in the root namespace,
''' so Util here is this class and not iTextSharp's System.util namespace.
''' </summary>
Public NotInheritable Class Util

    Public Shared ReadOnly Property UserCaptionInfo As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public Shared ReadOnly Property UserID As Integer
        Get
            Return A.dy.usr_id
        End Get
    End Property

    Public Shared ReadOnly Property UserFyearNum As Integer
        Get
            Return A.dy.GetFyear()
        End Get
    End Property

End Class
