''' <summary>
''' The maker's status object that a caller hands down to the data layer: each layer writes the
''' outcome into Message (a constant from the holders below or Brasatia.Web.Const23Ac), the
''' database's own text into DatabaseError and, after an insert, the new row's id into InsertedId.
''' getObject hands out one shared object, getNewObject a fresh one.
''' </summary>
Namespace Global.BrasatiaException

    <Serializable()> Public Class BrasatiaException

        Private Shared m_Shared As BrasatiaException

        Public Property Message As String = ""
        Public Property DatabaseError As String = ""
        Public Property InsertedId As Long = 0

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The one object shared by the callers that report through it.
        ''' </summary>
        Public Shared Function getObject() As BrasatiaException
            If m_Shared Is Nothing Then m_Shared = New BrasatiaException
            Return m_Shared
        End Function

        Public Shared Function getNewObject() As BrasatiaException
            Return New BrasatiaException
        End Function

        Public Overrides Function ToString() As String
            Return Message
        End Function

    End Class

    Public NotInheritable Class BrasatiaExceptionMsg
        Public Const USER_REGD_SUCCESS As String = "Success"
        Public Const FAILED As String = "Failed"
    End Class

    Public NotInheritable Class Constants
        Public Const flagSuccessful As String = "Success"
        Public Const flagFailure As String = "Failed"
        Public Const LNG_MAX_VALUE_FOR_ID As Long = Long.MaxValue
        Public Const LNG_ZERO As Long = 0
        Public Const f_Zero As Double = 0
        Public Const BOL_TRUE As Boolean = True
        Public Const DBEXT As String = ".mdb"
        Public Const DSN As String = "Admin"
    End Class

    Public NotInheritable Class CommonException
        Public Const RecordSaved As String = "Record saved"
        Public Const RecordDeleted As String = "Record deleted"
        Public Const DbError As String = "Database error"
    End Class

    Public NotInheritable Class Message
        Public Const DBSuccessful As String = "Success"
        Public Const ExceptionMessage As String = "Database error"
    End Class

    Public NotInheritable Class BrasatiaMessage
        Public Const OperationOK As String = "Success"
        Public Const ErrorInOperation As String = "Failed"
    End Class

End Namespace
