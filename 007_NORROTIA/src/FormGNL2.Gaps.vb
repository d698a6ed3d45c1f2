' Members that the pieces of FormGNL2 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FormGNL2
    ' The program's title, its demo flag (a demo build shows frm_demoform instead of writing the
    ' file) and the user logged in, as the generate step uses them.
    Private ReadOnly Property gApplicationName As String
        Get
            Return AppTitle
        End Get
    End Property
    Private ReadOnly Property gChinese As Boolean
        Get
            Return gg_IsDemo
        End Get
    End Property
    Private ReadOnly Property gUtente As String
        Get
            Return CurrentUserName
        End Get
    End Property
    ' The upload-template call (as GNL-3's btn_UplTemp_Click makes it): a hidden-value stand-in.
    Private Function getval(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object) As Object
        Return A.dv.vpd(CStr(p1), CStr(p2), CStr(p3))
    End Function
    ' The loading job the worker runs on the form's thread: master data, then the record chosen.
    Private Sub jobSelectSub()
        Load_Data()
        LoadFormData()
    End Sub
End Class
