' Members that the pieces of frm_Form1A_NewOrUpdate use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_Form1A_NewOrUpdate
    ' The main window the chosen filing opens in.
    Friend ReadOnly Property MDI_FormList As MdiMain
        Get
            Return formCollection.MDImain
        End Get
    End Property
    ' What this list passes to Form1A_BLL.GetData as the company: the company worked on.
    Private ReadOnly Property CurrentUserName As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend message_titel As Object
    ' A stored status as a number (empty gives 0).
    Friend Function CheckStatu(ByVal status As Object) As Double
        If status Is Nothing OrElse IsDBNull(status) Then Return 0
        Return Val(CStr(status))
    End Function
End Class
