' Members that the pieces of frm_ExportList use and no piece declares, written from their callers.
Partial Class frm_ExportList
    Friend NotInheritable Class PublicProcedure
        Public Shared Sub CenterScreen(ByVal frm As Form)
            frm.StartPosition = FormStartPosition.CenterScreen
        End Sub
        Public Shared Function NullToString(ByVal value As Object) As String
            Return NullHelpers.NullToString(value)
        End Function
        ' The value, or the default when it is Nothing, DBNull or empty.
        Public Shared Function Nz(ByVal value As Object, ByVal defaultValue As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value) = "" Then Return defaultValue
            Return value
        End Function
    End Class
    Friend NotInheritable Class PublicVariable
        Public Shared frmExtractMinutBM As Object
        ' The drafting window the minutes editor opens in (its MDI parent).
        Public Shared ReadOnly Property frmMain As frmWrdAutomation
            Get
                Return formCollection.frmWrdAutomation
            End Get
        End Property
    End Class
    Friend NotInheritable Class wsConst
        ' The table BoardMeeting_Word_DALC's search returns and its columns.
        Public Const CDT_Date As String = "BoardMeeting_Date"
        Public Const CDT_Meet_ID As String = "Id"
        Public Const CDT_Place As String = "BoardMeeting_Place"
        Public Const CDT_Table As String = "BoardMeeting_Word_TB"
        Public Const CDT_Time As String = "BoardMeeting_Time"
    End Class
End Class
