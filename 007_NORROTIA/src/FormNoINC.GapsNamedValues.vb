' Members that FormNoINC uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) hold what their callers need;
' where none shows it, a plain stand-in holding an empty value (0, "" or False).
Partial Public Class FormNoINC
    Private mVasRecordID As Object
    Private dsSubwork As DataSet
    ' The filing's record id: its answers are saved with none (MasterId 0).
    Private Const gs_SS_ID As String = "0"
    ' The table the saved answers come back in (GetFrom_INC) and the column holding an answer.
    Private Const Table4 As String = "Tbl_27INC"
    Private Const Nilai As String = "DataInput"
    ' The save passes this as the company id: the company worked on.
    Private ReadOnly Property DebetUserName As Integer
        Get
            Return CompanyID
        End Get
    End Property
    Private Const INFO_INPUT_DATA_SUCCESS As String = "Data saved successfully."
    Private Const DebetHeader As String = ""
End Class
