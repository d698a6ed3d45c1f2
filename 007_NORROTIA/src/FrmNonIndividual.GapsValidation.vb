' More members that FrmNonIndividual uses and no piece declares, written from their callers.
Partial Public Class FrmNonIndividual
    ''' <summary>Checks the entered details before a save (ValidateOwnershipData).</summary>
    Private Function Validation() As Boolean
        Return ValidateOwnershipData()
    End Function
End Class
