' More members that frm_Form32_NewOrUpdate uses and no piece declares, written from their callers.
' TableNames holds a table name the code hides behind a name: a plain stand-in holding "".
Partial Public Class frm_Form32_NewOrUpdate
    Private NotInheritable Class TableNames
        Friend Const Taqaguf_IE_ActualFile As String = ""
    End Class

    ''' <summary>Lays the filled list out right to left when the form is right to left.</summary>
    Private Sub check_RTLListview(ByVal lvw As ListView)
        If lvw Is Nothing Then Return
        lvw.RightToLeft = Me.RightToLeft
        lvw.RightToLeftLayout = (Me.RightToLeft = RightToLeft.Yes)
    End Sub
End Class
