' Members that frm_Form32_NewOrUpdate uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_Form32_NewOrUpdate
    Friend WithEvents GV_mdiMain As New Form
    Private Const GV_Msgboxsystemname As String = ""
    Private Const SystemSureDeleteMsg As String = ""
    Private Const GV_XBRLPeriodID As String = ""
    Private Const SystemSucessDeleteMsg As String = ""
    Private Const SystemUnconnectedtoserverMsg As String = ""
    Private Const GV_str_Workingdate As String = ""
    Private NotInheritable Class taf_IE_ActualFileFields2
        Friend Const [Dt_FileDate] As String = ""
        Friend Const [I_ActualFileID] As String = ""
        Friend Const [I_FileOriginalName] As String = ""
    End Class
End Class
