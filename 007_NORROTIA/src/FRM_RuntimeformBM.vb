Imports W23ACBLL
Imports System.Globalization

''' <summary>
''' Gathers the entries from the date pickers, combos and text boxes on TabPage2 into ControlValues,
''' keyed by each control's Tag, after applying a date pattern or letter case taken from the combo
''' stored under the same Tag in FormatCombos. FormatCombos must be set before Save is clicked,
''' because Save looks up every tagged entry in it. Save stops at the first empty entry, focuses
''' that control and keeps the form open. Once the form closes, the outcome is left in
''' ControlValues, IsSaved and IsCancelled. On load every input control gets an Enter handler that
''' asks MainMdiForm to highlight the bookmark named by the control's Tag.
''' </summary>
Public Class frm_RuntimeformBM

    ''' <summary>
    ''' Maps Tag to final text; when two controls share a Tag, only the first one in control order
    ''' is stored.
    ''' </summary>
    Friend ControlValues As Hashtable
    ''' <summary>
    ''' True only when the last Save pass found no empty entry.
    ''' </summary>
    Friend IsSaved As Boolean
    Friend IsCancelled As Boolean
    ''' <summary>
    ''' Entries whose Tag is missing here are checked for emptiness but never reach ControlValues.
    ''' </summary>
    Friend FormatCombos As Hashtable

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' A fresh table on each click drops values gathered by an earlier attempt that stopped on
        ' an empty field.
        ControlValues = New Hashtable
        IsSaved = True
        For Each item As Control In TabPage2.Controls
            ' The exact type comparison skips subclasses of these control types.
            If item.GetType Is GetType(System.Windows.Forms.DateTimePicker) Then
                Dim dte As DateTimePicker = item
                If dte.Tag IsNot Nothing Then
                    If Not dte.Checked Then
                        MessageBox.Show(("Please input Value in the selected datetime or uncheck the control."), MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        IsSaved = False
                        dte.Focus()
                        Exit For
                    Else
                        If Not ControlValues.Contains(dte.Tag.ToString) Then
                            If FormatCombos.Contains(dte.Tag.ToString) Then
                                Dim formatCombo As WebControl.WebCombo = FormatCombos(dte.Tag.ToString)
                                ' A fixed en-us culture makes month and day names independent of
                                ' the machine's culture, so the pattern "MMMM" always gives an
                                ' English month name.
                                Dim culX As New System.Globalization.CultureInfo("en-us")
                                ' Codes 7 and 6 both format the date with the selected ItemData
                                ' entry as the pattern; any other code stores nothing for this
                                ' Tag.
                                If formatCombo.ItemData1(0) = 7 Then
                                    ControlValues.Add(dte.Tag.ToString, dte.Value.ToString(formatCombo.ItemData(formatCombo.SelectedIndex), culX))
                                ElseIf (formatCombo.ItemData1(0) = 6) Then
                                    ControlValues.Add(dte.Tag.ToString, dte.Value.ToString(formatCombo.ItemData(formatCombo.SelectedIndex), culX))
                                End If
                            End If
                        End If
                    End If
                End If
            ElseIf item.GetType Is GetType(WebControl.WebCombo) Then
                Dim cmb As WebControl.WebCombo = item
                If cmb.Tag IsNot Nothing Then
                    ' Combos tagged "YearN" are neither checked nor stored.
                    If cmb.Tag <> "YearN" Then
                        If cmb.Text.Trim.Length = 0 Then
                            MessageBox.Show(("Please input Value in the selected column or unchecked the control."), MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            IsSaved = False
                            cmb.Focus()
                            Exit For
                        Else
                            If Not ControlValues.Contains(cmb.Tag.ToString) Then
                                If FormatCombos.Contains(cmb.Tag.ToString) Then
                                    Dim comboText As String = cmb.Text
                                    ' Codes 1 and 2 apply the chosen letter case, so "new york"
                                    ' with "Proper" becomes "New York". Code 4 stores the selected
                                    ' ItemData value, with null turned into an empty string,
                                    ' instead of the shown text. Any other code stores the text as
                                    ' shown.
                                    If cmb.ItemData1(0) = 2 Or cmb.ItemData1(0) = 1 Then
                                        Dim cmbOb As WebControl.WebCombo = FormatCombos(cmb.Tag.ToString)
                                        If cmbOb IsNot Nothing Then
                                            Select Case cmbOb.Text
                                                Case "UPPER"
                                                    comboText = StrConv(comboText, VbStrConv.Uppercase)
                                                Case "Proper"
                                                    comboText = StrConv(comboText, VbStrConv.ProperCase)
                                                Case "Lower"
                                                    comboText = StrConv(comboText, VbStrConv.Lowercase)
                                            End Select
                                        End If
                                    ElseIf cmb.ItemData1(0) = 4 Then
                                        comboText = Webtelctrl.NullToValue(cmb.ItemData(cmb.SelectedIndex), "")
                                    End If
                                    ControlValues.Add(cmb.Tag.ToString, comboText)
                                End If
                            End If
                        End If
                    End If
                End If
            ElseIf item.GetType Is GetType(System.Windows.Forms.TextBox) Then
                Dim txtb As TextBox = item
                If txtb.Tag IsNot Nothing Then
                    ' Text made only of spaces counts as empty.
                    If txtb.Text.Trim.Length = 0 Then
                        MessageBox.Show(("Please input Value in the selected column or unchecked the control."), MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        IsSaved = False
                        txtb.Focus()
                        Exit For
                    Else
                        If Not ControlValues.Contains(txtb.Tag.ToString) Then
                            If FormatCombos.Contains(txtb.Tag.ToString) Then
                                Dim cmbOb As WebControl.WebCombo = FormatCombos(txtb.Tag.ToString)
                                Dim culX As New System.Globalization.CultureInfo("en-us")
                                Dim ssd As String = txtb.Text
                                If cmbOb IsNot Nothing Then
                                    Select Case cmbOb.Text
                                        Case "UPPER"
                                            ssd = StrConv(ssd, VbStrConv.Uppercase)
                                        Case "Proper"
                                            ssd = StrConv(ssd, VbStrConv.ProperCase)
                                        Case "Lower"
                                            ssd = StrConv(ssd, VbStrConv.Lowercase)
                                    End Select
                                End If
                                ' If the case combo shows none of the three case names, the text
                                ' is stored as typed.
                                ControlValues.Add(txtb.Tag.ToString, ssd)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' On failure the form stays open with focus on the offending control.
        If IsSaved Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Closing through Cancel leaves ControlValues unchanged from any earlier Save attempt.
    ''' </summary>
    Private Sub btn_dis_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        IsSaved = False
        IsCancelled = True
        Me.Close()
    End Sub

    Private Sub FRM_RuntimeformBM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This runs after the form has been placed by CenterScreen, so the form ends up at the
        ' top-left corner.
        Me.Location = New System.Drawing.Point(0, 0)
        For Each item As Control In TabPage2.Controls
            ' Only controls already on TabPage2 at load time get the Enter handler.
            If item.GetType Is GetType(WebControl.WebCombo) Or item.GetType Is GetType(System.Windows.Forms.DateTimePicker) Or item.GetType Is GetType(System.Windows.Forms.TextBox) Then
                AddHandler item.Enter, AddressOf dtImport_Enter
            End If
        Next
    End Sub

    Private Sub dtImport_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.GetType Is GetType(WebControl.WebCombo) Or sender.GetType Is GetType(System.Windows.Forms.DateTimePicker) Or sender.GetType Is GetType(System.Windows.Forms.TextBox) Then
            If sender.Tag IsNot Nothing Then
                ' Nothing is highlighted for "YearN" combos or when MainMdiForm is Nothing.
                If sender.Tag <> "YearN" Then
                    If MainMdiForm IsNot Nothing Then
                        MainMdiForm.ShowBookMarkSelection(Webtelctrl.NullToString(sender.Tag))
                    End If
                End If
            End If
        End If
    End Sub
End Class
