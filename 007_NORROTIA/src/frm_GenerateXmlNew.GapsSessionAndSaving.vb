' More members frm_GenerateXmlNew uses and no piece declares, written from their callers.
Partial Public Class frm_GenerateXmlNew
    ''' <summary>The session the form works in: the company its data is read for.</summary>
    Private NotInheritable Class Param
        ''' <summary>The company (GeneralInfo_BLL.GetData takes the company id here).</summary>
        Public Shared ReadOnly Property Language As Integer
            Get
                Return CompanyID
            End Get
        End Property
    End Class

    ''' <summary>Fills the approval and form status combos.</summary>
    Private NotInheritable Class ComboFill
        ' The status lists are values the code hides: the combos are only emptied.
        Public Shared Sub FillApprovalStatus(ByVal cmb As ComboBox)
            cmb.Items.Clear()
        End Sub
        Public Shared Sub FillFormStatus(ByVal cmb As ComboBox)
            cmb.Items.Clear()
        End Sub
    End Class

    ''' <summary>Saving the form is the general-information save, which ends in the single Insert: its
    ''' items go under the year chosen and the screen's form type, as LoadformData reads them.</summary>
    Private Sub SaveDetails()
        intFyear = frmid
        strFlagC1 = CStr(strFormtype)
        SaveGeneralInfo()
    End Sub

    ''' <summary>An optional yes/no pair: Data is set only when one of the two radios is checked.</summary>
    Private Sub SaveOptionalElement(ByVal lblElement As System.Windows.Forms.Label, ByVal rdoFirst As System.Windows.Forms.RadioButton, ByVal rdoSecond As System.Windows.Forms.RadioButton)
        objGeneralInfoBLL.Data_GeneralInfo.ID = rdoFirst.Tag
        If rdoFirst.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_FIRST
        ElseIf rdoSecond.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_SECOND
        End If
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub

    ' The code a tag description stands for is a value the code hides: a plain stand-in giving "".
    Private Function GetCodeText(ByVal description As String) As String
        Return ""
    End Function

    ''' <summary>The type, subtype and third part of a financial-year code shown as one text.</summary>
    Private Function ngt(ByVal typeText As String, ByVal subTypeText As String, ByVal third As String) As String
        Return String.Join(" ", New String() {typeText, subTypeText, third}.Where(Function(s) s IsNot Nothing AndAlso s.Trim <> ""))
    End Function
End Class
