' Members that FormNoINC uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class FormNoINC
    Private mVasRecordID As Object
    Private dsSubwork As DataSet
    Private Const gs_SS_ID As String = ""
    Private Const Table4 As String = ""
    Private Const Nilai As String = ""
    ' The save passes this as the company id: the company worked on.
    Private ReadOnly Property DebetUserName As Integer
        Get
            Return CompanyID
        End Get
    End Property
    Private Const INFO_INPUT_DATA_SUCCESS As String = ""
    Private Const DebetHeader As String = ""
End Class
