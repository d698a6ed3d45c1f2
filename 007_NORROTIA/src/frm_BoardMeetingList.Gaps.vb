' Members that the pieces of frm_BoardMeetingList use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_BoardMeetingList
    Friend NotInheritable Class CF
        ' A stored value as text: Nothing and DBNull give "".
        Public Shared Function getDb(ParamArray args() As Object) As Object
            Return NullHelpers.NullToString(args(0))
        End Function
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function IfNull(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            Return args(0)
        End Function
    End Class
    Private p_MsgTitle As Object
    ' The company whose meetings the data layer reads.
    Private ReadOnly Property p_Userlogin As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' The drafting window the meeting editor opens in (its MDI parent).
    Private ReadOnly Property p_frmmain As frmWrdAutomation
        Get
            Return formCollection.frmWrdAutomation
        End Get
    End Property
End Class
