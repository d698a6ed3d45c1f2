''' <summary>
''' Outcome texts that the data layer writes into BrasatiaException.Message and that its callers
''' compare against.
''' </summary>
Namespace Global.Brasatia.Web

    Public NotInheritable Class Const23Ac
        Public Const SUCCESS_SAVE As String = "Record saved successfully"
        Public Const SUCCESS_UPDATE As String = "Record updated successfully"
        Public Const ERR_DATABASE As String = "Database error"
    End Class

End Namespace
