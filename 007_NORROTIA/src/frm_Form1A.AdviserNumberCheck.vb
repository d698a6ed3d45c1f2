Option Compare Text

Imports WebUtilCs
Imports WebUtilities.General

Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the adviser number rules in a fixed order and stops at the first one that fails, so the
    ''' user sees at most one warning each time they leave the field. Text comparisons made with =
    ''' ignore case because of Option Compare Text, while Contains does not.
    ''' </summary>
    Private Sub txt_AdviserNum_Leave(sender As Object, e As EventArgs) Handles txt_AdviserNum.Leave

        ' The text fails if it contains 9000 or an asterisk anywhere and is longer than four
        ' characters once trimmed. For example, 9000 passes, while 09000 and A*123 both warn.
        If txt_AdviserNum.Text.ToLower.Contains("9000") Or txt_AdviserNum.Text.ToLower.Contains("*") Then
            ' The first tab opens whenever the text matches, even if the length check below then
            ' passes and no warning is shown.
            tbc_Main.SelectTab(0)
            If txt_AdviserNum.Text.Trim.Length > 4 Then
                MessageBox.Show("You are not allowed to enter a specific adviser in Adviser Number in Form 1A." & vbCr & vbCr & "Only the generic adviser 9000 should be used.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Putting the cursor back in the field and leaving at once means the later rules
                ' are not checked until the user leaves the field again.
                txt_AdviserNum.Focus()
                Exit Sub
            End If
        End If

        ' Applies to a name change under either the init or update action. The second tab opens as
        ' soon as these options match, before the licensee code and type are looked at.
        If rdo_IsNameChange.Checked = True And (rdo_IsInit.Checked = True Or rdo_IsUpdate.Checked = True) Then
            tbc_Main.SelectTab(1)
            ' Lowering the text before comparing it with upper-case literals still matches,
            ' because Option Compare Text makes = ignore case. For example, a licensee code of y
            ' with a type of auth meets this condition.
            If (cbo_LC.Text.ToLower = "M" Or cbo_LC.Text.ToLower = "Y") And (cbo_LCType.Text.ToLower = "AR" Or cbo_LCType.Text.ToLower = "Auth") Then
                If txt_AdviserNum.Text.Trim.Length > 4 Then
                    If txt_AdviserNum.Text.ToLower.Contains("") Then
                        MessageBox.Show("If change of Licensee Code (LC) is Y, Type of integration should be a specific adviser number." & vbCr & vbCr & "Please enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        txt_AdviserNum.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Applies the same checks as the name change rule above, but for a variation under init or
        ' update.
        If rdo_IsVariation.Checked = True And (rdo_IsInit.Checked = True Or rdo_IsUpdate.Checked = True) Then
            tbc_Main.SelectTab(1)
            If (cbo_LC.Text.ToLower = "M" Or cbo_LC.Text.ToLower = "Y") And (cbo_LCType.Text.ToLower = "AR" Or cbo_LCType.Text.ToLower = "Auth") Then
                If txt_AdviserNum.Text.Trim.Length > 4 Then
                    If txt_AdviserNum.Text.ToLower.Contains("") Then
                        MessageBox.Show("If change of Licensee Code (LC) is Y, Type of integration should be a specific adviser number." & vbCr & vbCr & "Please enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        txt_AdviserNum.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Applies only to a variation under the init action, and accepts a wider set of types,
        ' adding CAR and BA * (with the space). The tab opens only when the licensee code and type
        ' also match.
        If rdo_IsVariation.Checked = True And rdo_IsInit.Checked = True Then
            If (cbo_LC.Text.ToLower = "M" Or cbo_LC.Text.ToLower = "Y") And (cbo_LCType.Text.ToLower = "AR" Or cbo_LCType.Text.ToLower = "Auth" Or cbo_LCType.Text.ToLower = "CAR" Or cbo_LCType.Text.ToLower = "BA *") Then
                tbc_Main.SelectTab(1)
                If txt_AdviserNum.Text.Trim.Length > 4 Then
                    If Not txt_AdviserNum.Text.ToLower.Contains("Adviser Number") Then
                        ' This is the only warning here that asks for leading zeros, so a longer
                        ' variation number is treated as possibly badly padded.
                        MessageBox.Show("If change of Licensee Code (LC) is Y, Type of integration should be a specific adviser number." & vbCr & vbCr & "Please ensure leading zeros and enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        txt_AdviserNum.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Applies to class A updates, where only the licensee code Y counts; M does not trigger
        ' this rule.
        If rdo_IsClassA.Checked = True And rdo_IsUpdate.Checked = True Then
            If cbo_LC.Text.ToLower = "Y" And (cbo_LCType.Text.ToLower = "AR" Or cbo_LCType.Text.ToLower = "Auth") Then
                tbc_Main.SelectTab(1)
                If txt_AdviserNum.Text.Trim.Length > 4 Then
                    If txt_AdviserNum.Text.ToLower.Contains("") Then
                        MessageBox.Show("If Licensee Code (LC) is Y, Type of integration should be a specific adviser number." & vbCr & vbCr & "Please enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        txt_AdviserNum.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' The type is trimmed and accepted with or without the space before the asterisk. Lowering
        ' the text does not change digits, so the 999 test works on digits only. For example,
        ' 01999 warns, while 1999 (four characters) passes.
        If rdo_IsClassA.Checked = True And rdo_IsUpdate.Checked = True And cbo_LC.Text.Trim = "Y" And (cbo_LCType.Text.Trim = "BA *" Or cbo_LCType.Text.Trim = "BA*") Then
            tbc_Main.SelectTab(1)
            If txt_AdviserNum.Text.Trim.Length > 4 Then
                If txt_AdviserNum.Text.ToLower.Contains("999") Then
                    MessageBox.Show("The adviser number entered is not allowed for this Licensee Code (LC)." & vbCr & vbCr & "Please enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_AdviserNum.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' For class B, the licensee code N also counts here, and each field is trimmed before it
        ' is compared.
        If rdo_IsClassB.Checked = True And (rdo_IsInit.Checked = True Or rdo_IsUpdate.Checked = True) And (cbo_LC.Text.Trim = "M" Or cbo_LC.Text.Trim = "Y" Or cbo_LC.Text.Trim = "N") And (cbo_LCType.Text.Trim = "Auth" Or cbo_LCType.Text.Trim = "AR") Then
            tbc_Main.SelectTab(1)
            If txt_AdviserNum.Text.Trim.Length > 4 Then
                If txt_AdviserNum.Text.ToLower.Contains("") Then
                    MessageBox.Show("If change of Licensee Code (LC) is Y, Type of integration should be a specific adviser number." & vbCr & vbCr & "Please enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_AdviserNum.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' This block is reached only when the block above did not exit.
        If rdo_IsClassB.Checked = True And (rdo_IsInit.Checked = True Or rdo_IsUpdate.Checked = True) And (cbo_LC.Text.Trim = "M" Or cbo_LC.Text.Trim = "Y" Or cbo_LC.Text.Trim = "N") And (cbo_LCType.Text.Trim = "Auth" Or cbo_LCType.Text.Trim = "AR") Then
            tbc_Main.SelectTab(1)
            If txt_AdviserNum.Text.Trim.Length > 4 Then
                If txt_AdviserNum.Text.ToLower.Contains("") Then
                    MessageBox.Show("If change of Licensee Code (LC) is Y, Type of integration should be a specific adviser number." & vbCr & vbCr & "Please enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_AdviserNum.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Applies to class B under the init action with type CAR or BA *. Only the licensee codes
        ' M and Y count here, and N does not.
        If rdo_IsClassB.Checked = True And rdo_IsInit.Checked = True And (cbo_LC.Text.Trim = "M" Or cbo_LC.Text.Trim = "Y") And (cbo_LCType.Text.Trim = "CAR" Or cbo_LCType.Text.Trim = "BA *") Then
            tbc_Main.SelectTab(1)
            If txt_AdviserNum.Text.Trim.Length > 4 Then
                If Not txt_AdviserNum.Text.ToLower.Contains("Adviser Number") Then
                    MessageBox.Show("If change of Licensee Code (LC) is Y, Type of integration should be a specific adviser number." & vbCr & vbCr & "Please ensure leading zeros and enter a specific adviser in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_AdviserNum.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' For class B updates, an adviser number longer than four characters is rejected if it
        ' contains 000. For example, 10005 warns and 12345 passes.
        If rdo_IsClassB.Checked = True And rdo_IsUpdate.Checked = True And (cbo_LC.Text.Trim = "M" Or cbo_LC.Text.Trim = "Y" Or cbo_LC.Text.Trim = "N") And (cbo_LCType.Text.Trim = "CAR" Or cbo_LCType.Text.Trim = "BA *") Then
            tbc_Main.SelectTab(1)
            If txt_AdviserNum.Text.Trim.Length > 4 Then
                If txt_AdviserNum.Text.ToLower.Contains("000") Then
                    MessageBox.Show("The adviser number entered is not valid for this type of integration." & vbCr & vbCr & "Please check Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_AdviserNum.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Handles the opposite length case from the rule above, and only for the licensee codes M
        ' and Y. Numbers of four characters or fewer that contain 000 are called too short. For
        ' example, 0001 or 000 warns, and 123 passes.
        If rdo_IsClassB.Checked = True And rdo_IsUpdate.Checked = True And (cbo_LC.Text.Trim = "M" Or cbo_LC.Text.Trim = "Y") And (cbo_LCType.Text.Trim = "CAR" Or cbo_LCType.Text.Trim = "BA *") Then
            tbc_Main.SelectTab(1)
            If txt_AdviserNum.Text.Trim.Length <= 4 Then
                If txt_AdviserNum.Text.ToLower.Contains("000") Then
                    MessageBox.Show("Adviser Number in Form 1A is too short for this type of integration." & vbCr & vbCr & "Please ensure leading zeros in Adviser Number in Form 1A.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_AdviserNum.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' For a class B deregistration with licensee code Y and type CAR, a number of four
        ' characters or fewer must contain 100. For example, 100 and 1001 pass, while 200 or an
        ' empty field warns. Longer numbers are not checked by this rule.
        If rdo_IsClassB.Checked = True And rdo_IsDeregister.Checked = True And cbo_LC.Text.Trim = "Y" And cbo_LCType.Text.Trim = "CAR" Then
            tbc_Main.SelectTab(1)
            If txt_AdviserNum.Text.Trim.Length <= 4 Then
                If Not txt_AdviserNum.Text.ToLower.Contains("100") Then
                    MessageBox.Show("If change of Licensee Code (LC) is Y, Type of integration should be a specific adviser number. Only 100 is used for incorrect integration.", ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_AdviserNum.Focus()
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The promoter field is checked through ValidatePromoter every time it loses focus.
    ''' </summary>
    Private Sub txt_Promoter_Leave(sender As Object, e As EventArgs) Handles txt_Promoter.Leave
        ValidatePromoter()
    End Sub
End Class
