' Members that the pieces of frm_BoardMeetingList use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_BoardMeetingList
    Friend NotInheritable Class CF
        Public Shared Function getDb(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function IfNull(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            Return args(0)
        End Function
    End Class
    Private p_MsgTitle As Object
    Private p_Userlogin As Object
    Private p_frmmain As Object
End Class
