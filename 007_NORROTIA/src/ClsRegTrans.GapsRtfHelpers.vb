' More members ClsRegTrans uses and no piece declares, written from their callers.
Partial Class ClsRegTrans
    ''' <summary>The RTF tree helpers the register fill calls through clsrtf.</summary>
    Private NotInheritable Class clsrtf
        Inherits NRtfTreeUtil
    End Class
End Class
