' More members frm_ShareCapital uses and no piece declares, written from their callers.
Partial Public Class frm_ShareCapital
    ''' <summary>Shows one row's equity, preference and total amounts, found by the row label's Tag.</summary>
    Private Sub FillRow(ByVal tagName As String, ByVal equBox As TextBox, ByVal prefBox As TextBox, ByVal totalBox As TextBox)
        If m_DataSet Is Nothing OrElse m_DataSet.Tables(VSS3) Is Nothing Then Exit Sub
        m_Load_Total(tagName, equBox, prefBox, totalBox)
    End Sub

    ''' <summary>Shows the total box.</summary>
    Private Sub FillTotal(ByVal tagName As String, ByVal totalBox As TextBox)
        If m_DataSet Is Nothing Then Exit Sub
        m_LoadTextBoxes(tagName, totalBox)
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
