Public Class frm_PleaseSpecify
    Private BrasatiaException_Obj As BrasatiaException.BrasatiaException
    Private FinancialTag_BLL_Obj As W23ACBLL.FinancialTag_BLL
    Private _ID As Integer
    Private elementName As String
    Private FYear As Integer
#Region "New Code"

    ''' <summary>
    ''' Must be called before the form is shown. It stores the element name, id and year that Save
    ''' writes back, and preloads the existing explanation into the text box.
    ''' </summary>
    Public Sub SendOption(ByVal elementName As String, ByVal Id As Integer, ByVal FYear As Integer, ByVal detail As String)
        Me.elementName = elementName
        Me._ID = Id
        Me.txt_Auditorcmt_detail.Text = detail
        Me.FYear = FYear

    End Sub


    Private Sub FrmDesignGSTSetOff_KeyDown(ByVal sender As System.Object, _
                                            ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        ' Relies on KeyPreview being on, so Escape reaches the form even while the text box has
        ' focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
#End Region

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        '!--Saving data--!

        BrasatiaException_Obj = BrasatiaException.BrasatiaException.getNewObject

        FinancialTag_BLL_Obj = New W23ACBLL.FinancialTag_BLL
      
        FinancialTag_BLL_Obj.Data_finTag.ID = _ID
        ' The text is trimmed before saving, so input made only of whitespace is stored as an
        ' empty string.
        FinancialTag_BLL_Obj.Data_finTag.FlagC1 = Me.txt_Auditorcmt_detail.Text.Trim()
        FinancialTag_BLL_Obj.Data_finTag.FYear = FYear
        FinancialTag_BLL_Obj.Data_finTag.ElementName = elementName

        FinancialTag_BLL_Obj.AddfinTag()

        ' The form stays open after either outcome, and only Close or Escape dismisses it. Each
        ' click builds a fresh BLL object from the current fields, so repeated saves resend the
        ' latest text.
        If FinancialTag_BLL_Obj.Insert(BrasatiaException_Obj, SameYear) = True Then
            Dim _Result As DialogResult
            _Result = MessageBox.Show("Data submitted successfully", MessageBox1, MessageBoxButtons.OK, MessageBoxIcon.Information)
       
        Else
            Dim _Result As DialogResult
            _Result = MessageBox.Show(BrasatiaException_Obj.DatabaseError, MessageBox1, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
