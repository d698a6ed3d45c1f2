' Members of frm_wait that other screens use, written from their callers. 010 compiles only
' Frm_Wait.vb and its designer file and uses none of these.
Partial Class frm_wait

    ' The section flags that frm_Subsidiary stores (FlagC1) for its three section choices. No code
    ' reads them back or shows their values, so each is a plain stand-in holding "".
    Public Const Section_scheme As String = ""
    Public Const Profit_Loss As String = ""
    Public Const Schedules As String = ""

    ''' <summary>The title of the messages shown when the wait window closes: the program's name.</summary>
    Public ReadOnly Property ProgName As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    ''' <summary>The company the data are saved for (the first argument of the BLL's Insert).</summary>
    Public ReadOnly Property cm_User As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

End Class
