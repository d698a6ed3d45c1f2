' Members that frm_ShareCapital uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_ShareCapital
    Private formType As Object
    Private Const AmtStyle As String = ""
    ' Passed where Insert takes the company id: the company worked on.
    Private ReadOnly Property DB_TransactionBegin As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Const W6590 As String = ""
    Private Const m_msg As String = ""
    Private Const VSS16 As Integer = 0
    Private Const VS0 As Integer = 0
    Private Const VSS1 As String = ""
    Private Const VS44 As Integer = 0
    ' The table and the amount columns the rows are read from (SharecapitalDetail_Dalc.GetData).
    Private Const VSS3 As String = "ShareCapitaldetail"
    Private Const VSS19 As String = "equshares"
    Private Const VSS20 As String = "prefshares"
    Private Const VSS21 As String = "totalamt"
    Private Const AubNo As Integer = 0
    Private Const VillaNo As Integer = 0
    Private Const LanguageID As String = ""

    ' The amount in a text box or cell; the style names how amounts are shown and does not change
    ' the value. A blank or a value that is no number gives 0; thousands commas are dropped.
    Private Function CorpDetails(ByVal value As Object, ByVal style As Object) As Double
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Dim text As String = value.ToString.Replace(",", "").Trim
        If text = "" OrElse Not IsNumeric(text) Then Return 0
        Return CDbl(text)
    End Function
    Friend WithEvents txtExtraAmount As New TextBox
    Friend WithEvents m_OTHERRESERVESTextBox As New TextBox
    Friend WithEvents m_totalamtCapitalReserveforAmalgamationTextBox As New TextBox
    Friend WithEvents m_totalamtPremiumTextBox As New TextBox
    Friend WithEvents m_totalamtReserveforTreasuryHeldasTreasurySharesTextBox As New TextBox
    Friend WithEvents m_totalamtShareRedemptionReserveTextBox As New TextBox
    Friend WithEvents m_totalamtTotalTextBox As New TextBox
    ' Hands the loading of the capital rows to the UI thread.
    Private Delegate Sub LoadDataDelegate()
End Class
