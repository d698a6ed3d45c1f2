' Members that frm_FormMBP1_NewOrUpdate uses and no piece declares, written from their callers.
Partial Public Class frm_FormMBP1_NewOrUpdate
    ' The main window the notice opens in.
    Private ReadOnly Property mdi As Form
        Get
            Return gg_MdiMain
        End Get
    End Property
    Private ReadOnly msg_titles As String = M_APP_NAME
    ' The company and the financial year worked on, whose notices are listed.
    Private ReadOnly Property tr As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private ReadOnly Property id_row As Integer
        Get
            Return FinYear
        End Get
    End Property
End Class
