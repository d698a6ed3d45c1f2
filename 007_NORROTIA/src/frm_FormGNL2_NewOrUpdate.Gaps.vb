' Members that the pieces of frm_FormGNL2_NewOrUpdate use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_FormGNL2_NewOrUpdate
    Friend Function CmpDt(ByVal value As Object, ByVal limit As Object) As Boolean
        ' True when the value is a date after the limit; the form saves its dates as yyyyMMdd numbers.
        Dim d As Object = WebControlCS.UtilHelper.CheckDate(value)
        Return TypeOf d Is Date AndAlso CDate(d) > CDate(limit)
    End Function
    Friend Function CtoO(ByVal value As Object) As Object
        ' A database value as an object: null becomes Nothing.
        If IsDBNull(value) Then Return Nothing
        Return value
    End Function
    Friend Sub LvWdCleaner(ByVal arg1 As Object)
    End Sub
    Friend ReadOnly Property mdi_Main As Form
        Get
            Return gg_MdiMain
        End Get
    End Property
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property vg_MsgBoxTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ' The company worked on and the year chosen, whose records the list shows.
    Friend ReadOnly Property vg_Ndos As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend ReadOnly Property vg_period As Integer
        Get
            Return FinYear
        End Get
    End Property
End Class
