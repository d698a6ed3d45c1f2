Imports System.Data.SqlClient
Imports BrasatiaException
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data
Imports System.Drawing.Imaging

Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Business-layer object that ConvertData writes through. ShowXBRL creates a new one for each
    ''' load and then sets it back to Nothing, so ConvertData needs it assigned again before it
    ''' runs, or Data_Form5 access throws NullReferenceException.
    ''' </summary>
    Private Form5_BLL As W23ACBLL.Form5_BLL
    ''' <summary>
    ''' Passed both as FrmType on each saved entry and as the filter to GetData_Form5, so saves and
    ''' loads are keyed to the same value.
    ''' </summary>
    Private SpecifiedKind As String
    ''' <summary>
    ''' ShowXBRL loads data only when this is greater than the mark returned for code 96904.
    ''' </summary>
    Private Kind As Integer
    ''' <summary>
    ''' Holds the DataSet from the last GetData_Form5 call; each load replaces it rather than
    ''' merging into it.
    ''' </summary>
    Dim ds As DataSet

    ''' <summary>
    ''' Fills the shared Data_Form5 record from one checkbox and its label, then hands the record to
    ''' AddForm5List. The ID comes from the checkbox Tag, which must convert to Long (a non-numeric
    ''' string throws InvalidCastException), and the element name comes from the label Tag.
    ''' </summary>
    Private Sub ConvertData(ByVal mlableName As Label, ByVal mObject As CheckBox, ByVal mflag As String)
        Form5_BLL.Data_Form5.ID = CLng(mObject.Tag)
        ' The stored input is one of two marks converted to text, chosen by the checked state
        ' rather than by the checkbox text.
        If mObject.Checked = True Then
            Form5_BLL.Data_Form5.DataInput = CStr(GetSubRecordMark(96784))
        Else
            Form5_BLL.Data_Form5.DataInput = CStr(GetSubRecordMark(96788))
        End If

        ' Trim is called on mflag directly, so passing Nothing throws.
        Form5_BLL.Data_Form5.FlagC1 = mflag.Trim
        Form5_BLL.Data_Form5.ElementName = CStr(mlableName.Tag)
        Form5_BLL.Data_Form5.FrmType = SpecifiedKind
        Form5_BLL.AddForm5List()
    End Sub

    ''' <summary>
    ''' Resets the controls to their stored marks and empties the text boxes. It handles no event,
    ''' so ticking chkItem3 keeps the tick and the text typed. This method sets chkItem4 below, so
    ''' if its value changes, its CheckedChanged event fires during this call and runs ShowXBRL.
    ''' </summary>
    Private Sub RefreshControl()
        ' Each picker is reset to the current time before its checkbox state is set from its own
        ' mark.
        dtpDate1.Value = Date.Now
        dtpDate1.Checked = GetSubRecordMark(96792)
        dtpDate2.Value = Date.Now
        dtpDate2.Checked = GetSubRecordMark(96796)
        dtpDate3.Value = Date.Now
        dtpDate3.Checked = GetSubRecordMark(96800)
        dtpDate4.Value = Date.Now
        dtpDate4.Checked = GetSubRecordMark(96804)
        dtpDate5.Value = Date.Now
        dtpDate5.Checked = GetSubRecordMark(96808)
        dtpDate6.Value = Date.Now
        dtpDate6.Checked = GetSubRecordMark(96812)
        dtpDate7.Value = Date.Now
        dtpDate7.Checked = GetSubRecordMark(96816)
        dtpDate8.Value = Date.Now
        dtpDate8.Checked = GetSubRecordMark(96820)
        dtpDate9.Value = Date.Now
        dtpDate9.Checked = GetSubRecordMark(96824)
        dtpDate10.Value = Date.Now
        dtpDate10.Checked = GetSubRecordMark(96828)
        dtpDate11.Value = Date.Now
        dtpDate11.Checked = GetSubRecordMark(96832)
        ' Radio buttons that share a container uncheck each other, so if several marks are True,
        ' only the last one set stays checked.
        CType(rabOption1, RadioButton).Checked = GetSubRecordMark(96836)
        CType(rabOption2, RadioButton).Checked = GetSubRecordMark(96840)
        CType(rabOption3, RadioButton).Checked = GetSubRecordMark(96844)
        CType(rabOption4, RadioButton).Checked = GetSubRecordMark(96848)
        CType(rabOption5, RadioButton).Checked = GetSubRecordMark(96852)
        CType(rabOption6, RadioButton).Checked = GetSubRecordMark(96856)
        CType(chkItem1, CheckBox).Checked = GetSubRecordMark(96860)
        CType(chkItem2, CheckBox).Checked = GetSubRecordMark(96864)
        CType(chkItem3, CheckBox).Checked = GetSubRecordMark(96868)
        CType(chkItem4, CheckBox).Checked = GetSubRecordMark(96872)
        CType(chkItem5, CheckBox).Checked = GetSubRecordMark(96876)
        CType(chkItem6, CheckBox).Checked = GetSubRecordMark(96880)
        CType(chkItem7, CheckBox).Checked = GetSubRecordMark(96884)
        CType(chkItem8, CheckBox).Checked = GetSubRecordMark(96888)
        ' A disabled cboItem1 keeps its current selection.
        If cboItem1.Enabled Then
            CType(cboItem1, ComboBox).SelectedIndex = GetSubRecordMark(96892)
        End If
        ' SelectedIndex must be -1 or a valid item index, or ArgumentOutOfRangeException is
        ' thrown.
        CType(cboItem2, ComboBox).SelectedIndex = GetSubRecordMark(96896)
        CType(cboItem3, ComboBox).SelectedIndex = GetSubRecordMark(96900)
        ' Clearing a box that holds text raises its TextChanged event.
        CType(txtItem1, TextBox).Text = ""
        CType(txtItem2, TextBox).Text = ""
        CType(txtItem3, TextBox).Text = ""
        CType(txtItem4, TextBox).Text = ""
        CType(txtItem5, TextBox).Text = ""
        CType(txtItem6, TextBox).Text = ""
        CType(txtItem7, TextBox).Text = ""
        CType(txtItem8, TextBox).Text = ""
        CType(txtItem9, TextBox).Text = ""
        CType(txtItem10, TextBox).Text = ""
        CType(txtItem11, TextBox).Text = ""
        CType(txtItem12, TextBox).Text = ""
        CType(txtItem13, TextBox).Text = ""
        CType(txtItem14, TextBox).Text = ""
        CType(txtItem15, TextBox).Text = ""
        CType(txtItem16, TextBox).Text = ""
        CType(txtItem17, TextBox).Text = ""
        CType(txtItem18, TextBox).Text = ""
        CType(txtItem19, TextBox).Text = ""
        CType(txtItem20, TextBox).Text = ""
        CType(txtItem21, TextBox).Text = ""
        CType(txtItem22, TextBox).Text = ""
        CType(txtItem23, TextBox).Text = ""
        CType(txtItem24, TextBox).Text = ""
        CType(txtItem25, TextBox).Text = ""
        CType(txtItem26, TextBox).Text = ""
        CType(txtItem27, TextBox).Text = ""
        CType(txtItem28, TextBox).Text = ""
        CType(txtItem29, TextBox).Text = ""
        CType(txtItem30, TextBox).Text = ""
        CType(txtItem31, TextBox).Text = ""
        CType(txtItem32, TextBox).Text = ""
        CType(txtItem33, TextBox).Text = ""
        CType(txtItem34, TextBox).Text = ""
        CType(txtItem35, TextBox).Text = ""
        CType(txtItem36, TextBox).Text = ""
        CType(txtItem37, TextBox).Text = ""
        CType(txtItem38, TextBox).Text = ""
        CType(txtItem39, TextBox).Text = ""
        CType(txtItem40, TextBox).Text = ""
        CType(txtItem41, TextBox).Text = ""
        CType(txtItem42, TextBox).Text = ""
        CType(txtItem43, TextBox).Text = ""
        CType(txtItem44, TextBox).Text = ""
        CType(txtItem45, TextBox).Text = ""
        CType(txtItem46, TextBox).Text = ""
        CType(txtItem47, TextBox).Text = ""
        CType(txtItem48, TextBox).Text = ""
        CType(txtItem49, TextBox).Text = ""
        CType(txtItem50, TextBox).Text = ""
        CType(txtItem51, TextBox).Text = ""
        CType(txtItem52, TextBox).Text = ""
        CType(txtItem53, TextBox).Text = ""
        CType(txtItem54, TextBox).Text = ""
        CType(txtItem55, TextBox).Text = ""
        CType(txtItem56, TextBox).Text = ""
        CType(txtItem57, TextBox).Text = ""
        CType(txtItem58, TextBox).Text = ""
        CType(txtItem59, TextBox).Text = ""
        CType(txtItem60, TextBox).Text = ""
        CType(txtItem61, TextBox).Text = ""
        CType(txtItem62, TextBox).Text = ""
        CType(txtItem63, TextBox).Text = ""
        CType(txtItem64, TextBox).Text = ""
    End Sub

    Private Sub ShowXBRL() Handles chkItem4.CheckedChanged
        ' When Kind is at or below the mark, nothing is fetched and the form keeps its current
        ' data.
        If Kind > GetSubRecordMark(96904) Then
            Form5_BLL = New W23ACBLL.Form5_BLL
            ds = Form5_BLL.GetData_Form5(CurrentYear, SpecifiedKind, Kind)
            ' Released before SetXBRL runs, so SetXBRL finds this field set to Nothing.
            Form5_BLL = Nothing
            SetXBRL()
        End If
    End Sub

End Class
