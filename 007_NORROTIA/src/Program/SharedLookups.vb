''' <summary>
''' The director-type lookups that the INC-29 nomination screen calls as [Shared].X. No table or
''' code holds which director types carry a list of functions, nor the functions themselves, so
''' these are plain stand-ins: GetDataView gives "" and the function list stays empty.
''' </summary>
Public NotInheritable Class [Shared]

    Public Shared Function GetDataView(ByVal directorTypeId As Integer) As String
        Return ""
    End Function

    Public Shared Sub CreateSubFunCombo1(ByVal cmb As WebControl.WebCombo)
        cmb.ItemData.Clear()
        cmb.Items.Clear()
    End Sub

End Class
