Namespace Global.App.Buffers

    ''' <summary>
    ''' The images the forms' designers name (menu and button pictures, the splash and the logo).
    ''' No image files ship with the server, so each is Nothing and the controls show no picture.
    ''' </summary>
    Friend NotInheritable Class Resources2
        Private Sub New()
        End Sub

        Friend Shared ReadOnly Property Arrow As System.Drawing.Bitmap
        Friend Shared ReadOnly Property ClientSetting As System.Drawing.Bitmap
        Friend Shared ReadOnly Property Close As System.Drawing.Bitmap
        Friend Shared ReadOnly Property CompIcon As System.Drawing.Bitmap
        Friend Shared ReadOnly Property Database As System.Drawing.Bitmap
        Friend Shared ReadOnly Property DatabaseAltIcon As System.Drawing.Bitmap
        Friend Shared ReadOnly Property ExitIcon As System.Drawing.Bitmap
        Friend Shared ReadOnly Property Import As System.Drawing.Bitmap
        Friend Shared ReadOnly Property TeamIcon As System.Drawing.Bitmap
        Friend Shared ReadOnly Property Users_Group As System.Drawing.Bitmap
        Friend Shared ReadOnly Property _Select As System.Drawing.Bitmap
        Friend Shared ReadOnly Property brasatia_logo As System.Drawing.Bitmap
        Friend Shared ReadOnly Property file_explore As System.Drawing.Bitmap
        Friend Shared ReadOnly Property splash As System.Drawing.Bitmap
    End Class

End Namespace
