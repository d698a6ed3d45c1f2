' More members frm_ShareCapital uses and no piece declares, written from their callers.
Partial Public Class frm_ShareCapital
    ''' <summary>Shows one row's equity, preference and total amounts, found by the row label's Tag.</summary>
    Private Sub FillRow(ByVal tagName As String, ByVal equBox As TextBox, ByVal prefBox As TextBox, ByVal totalBox As TextBox)
        If m_DataSet Is Nothing OrElse m_DataSet.Tables(VSS3) Is Nothing Then Exit Sub
        m_Load_Total(tagName, equBox, prefBox, totalBox)
    End Sub

    ''' <summary>Shows the other reserves, which the save keeps among the financial parameters of the
    ''' form type and year, with the row id so that the next save updates it.</summary>
    Private Sub FillTotal(ByVal tagName As String, ByVal totalBox As TextBox)
        Dim ds As DataSet = New W23ACBLL.FinancialParameter_BLL().GetData(m_FormType, m_YA, DB_TransactionBegin)
        If ds Is Nothing OrElse ds.Tables("data") Is Nothing Then Exit Sub
        Dim rows() As DataRow = ds.Tables("data").Select("TagName='" & tagName.Replace("'", "''") & "'")
        If rows.Length > 0 Then totalBox.Text = CStr(rows(0)("Amount")) : totalBox.Tag = rows(0)("ID")
    End Sub

    ''' <summary>
    ''' One set of controls for the user, the save and the load: the save's rows (m_lbl* give the tag,
    ''' m_equshares*, m_prefshares*, m_totalamt* the amounts) are the designer's group, row by row: its
    ''' tagged labels and its text boxes three by three; the other reserves are the tagged box above it.
    ''' </summary>
    Private Sub JoinDesignerRows()
        Dim boxes() As WebControl.WebTextBox = __ndbc1b4c900ffe48d575b5da5.Controls.OfType(Of WebControl.WebTextBox)().ToArray()
        Dim tags() As Label = __ndbc1b4c900ffe48d575b5da5.Controls.OfType(Of Label)().Where(Function(l) l.Tag IsNot Nothing).ToArray()
        m_lblORDINARY.Tag = tags(0).Tag : m_equsharesORDINARYTextBox = boxes(0) : m_prefsharesORDINARYTextBox = boxes(1) : m_totalamtORDINARYTextBox = boxes(2)
        m_lblORDINARYTREASURY.Tag = tags(1).Tag : m_equsharesORDINARYTREASURY_TextBox = boxes(3) : m_prefsharesORDINARYTREASURY_TextBox = boxes(4) : m_totalamtORDINARYTREASURY_TextBox = boxes(5)
        m_lblPREFERENCE.Tag = tags(2).Tag : m_equsharesPREFERENCETextBox = boxes(6) : m_prefsharesPREFERENCETextBox = boxes(7) : m_totalamtPREFERENCETextBox = boxes(8)
        m_lblPREFERENCETREASURY.Tag = tags(3).Tag : m_equsharesPREFERENCETREASURY_TextBox = boxes(9) : m_prefsharesPREFERENCETREASURY_TextBox = boxes(10) : m_totalamtPREFERENCETREASURY_TextBox = boxes(11)
        m_lblSHARESUBSCRIPTION.Tag = tags(4).Tag : m_equsharesSHARESUBSCRIPTION_textbox = boxes(12) : m_prefsharesSHARESUBSCRIPTION_TextBox = boxes(13) : m_totalamtSHARESUBSCRIPTION_TextBox = boxes(14)
        m_lblPremium.Tag = tags(5).Tag : m_equsharesPremiumTextBox = boxes(15) : m_prefsharesPremiumTextBox = boxes(16) : m_totalamtPremiumTextBox = boxes(17)
        m_lblShareRedemptionReserve.Tag = tags(6).Tag : m_equsharesShareRedemptionReserveTextBox = boxes(18) : m_prefsharesShareRedemptionReserveTextBox = boxes(19) : m_totalamtShareRedemptionReserveTextBox = boxes(20)
        m_lblCapitalReserveforAmalgamation.Tag = tags(7).Tag : m_equsharesCapitalReserveforAmalgamationTextBox = boxes(21) : m_prefsharesCapitalReserveforAmalgamationTextBox = boxes(22) : m_totalamtCapitalReserveforAmalgamationTextBox = boxes(23)
        m_lblReserveforTreasuryHeldasTreasuryShares.Tag = tags(8).Tag : m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox = boxes(24) : m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox = boxes(25) : m_totalamtReserveforTreasuryHeldasTreasurySharesTextBox = boxes(26)
        m_lblTotal.Tag = tags(9).Tag : m_equsharesTotalTextBox = boxes(27) : m_prefsharesTotalTextBox = boxes(28) : m_totalamtTotalTextBox = boxes(29)
        m_lblOTHERRESERVES.Tag = __n951a5261ad98036aba4de65a.Tag : m_OTHERRESERVESTextBox = __n4a095b18e3bbcbddb68389e0
    End Sub

    ''' <summary>The share-capital figures of the company, loaded on the form's thread.</summary>
    Private Sub LoadCapitalData()
        LoadShareCapital()
    End Sub

    Private Sub m_Insert_ShareCapital_Description()
        ' The rows are stored by the inserts before it; no piece holds a description to add.
    End Sub

    ''' <summary>Which variant of the form is filed.</summary>
    Private NotInheritable Class KeyManager
        ' Whether the 2005 form is in use is a value the code hides: a plain stand-in giving False.
        Public Shared ReadOnly Property IsForm2005 As Boolean
            Get
                Return False
            End Get
        End Property
    End Class
End Class
