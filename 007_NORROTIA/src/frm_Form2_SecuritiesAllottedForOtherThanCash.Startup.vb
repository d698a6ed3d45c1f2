Imports System.Data.SqlClient
Imports System.ComponentModel.Design
Imports System.Type
Imports W23Acv1
Imports NORROTIA.CLS_Form2BAllotmentForOtherThanCash
Partial Public Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses which load path Sendoption takes: False loads the running totals for a new entry,
    ''' True reloads the record identified by loopid.
    ''' </summary>
    Dim blnEditMode As Boolean
    Dim loopid As Integer
    Dim recordNo As Integer
    Dim MainFormId As Integer
    Dim blnButtonEnabled As Boolean

    Public Sub Sendoption(ByVal Form2_NonCash_ID As Integer, ByVal recordNo As Integer, ByVal isNonCashEdited As Boolean, MainFormId As Integer)
        Me.MainFormId = MainFormId
        ' Kept as loopid because, in edit mode, the end of this method retrieves the saved record
        ' by this ID.
        loopid = Form2_NonCash_ID
        blnEditMode = isNonCashEdited
        Me.recordNo = recordNo
        ' Each tooltip setup is followed by its matching resource lookup, in turn for items 7a, 6,
        ' 7b, 7c, 8 and the cash and non-cash components.
        Call Add_ToolTipLabel_7a_DateofAllotment()
        Call getResourceValues()
        Call Add_ToolTipLabel_6_OnWhatBasis()
        Call getResourceValues_6()
        Call Add_ToolTipLabel_7b_Consideration()
        Call getResourceValues_7b()
        Call Add_ToolTipLabel_7c_Agreement()
        Call getResourceValues_7c()
        Call Add_ToolTipLabel_8_ValuationReport()
        Call getResourceValues_8()
        Call Add_ToolTipLabel_CashComponent()
        Call getResourceValues_CashComponent()
        Call Add_ToolTipLabel_NonCashComponent()
        Call getResourceValues_NonCashComponent()
        ' DateTime.Now.Date drops the time of day, so both pickers accept any date up to and
        ' including today but never a future date.
        txt_Date_of_allotment_7a.MaxDate = DateTime.Now.Date
        txt_Date_Of_Agreement.MaxDate = DateTime.Now.Date

        ' These checks compare the raw text before either load call below runs. For example,
        ' "12.00" disables the paired box, while a blank, whitespace-only or "0.00" entry enables
        ' it. The test is a string match, so "0" or "0.0" still counts as a value and disables the
        ' box.
        If txt_Secs_At_Not_Cash.Text.Trim.Length > 0 And txt_Secs_At_Not_Cash.Text <> "0.00" Then
            txt_At_Not_Cash.Text = ""
            txt_At_Not_Cash.Text = ""
            txt_At_Not_Cash.Enabled = False
        Else
            txt_At_Not_Cash.Enabled = True
        End If

        ' Same rule for the partly-other-than-cash pair: a non-blank value other than "0.00"
        ' clears and disables txt_partly_otherthn_Cash.
        If txt_Secs_partly_otherthn_Cash.Text.Trim.Length > 0 And txt_Secs_partly_otherthn_Cash.Text <> "0.00" Then
            txt_partly_otherthn_Cash.Text = ""
            txt_partly_otherthn_Cash.Text = ""
            txt_partly_otherthn_Cash.Enabled = False
        Else
            txt_partly_otherthn_Cash.Enabled = True
        End If

        ' When txt_SecUnlessWhollyCash holds a value other than "0.00", both boxes of this pair
        ' are emptied and the value box is disabled.
        If txt_SecUnlessWhollyCash.Text.Trim.Length > 0 And txt_SecUnlessWhollyCash.Text <> "0.00" Then
            txt_SecUnlessWhollyCash.Text = ""
            txt_ValueUnlessWhollyCash.Text = ""
            txt_ValueUnlessWhollyCash.Enabled = False
        Else
            txt_ValueUnlessWhollyCash.Enabled = True
        End If

        ' Same pattern for the Form 3 contract pair, which clears both boxes and disables the
        ' not-pursuant-to-contract box.
        If txt_pursntContract_Form3.Text.Trim.Length > 0 And txt_pursntContract_Form3.Text <> "0.00" Then
            txt_pursntContract_Form3.Text = ""
            txt_NotPursntContract_Form3.Text = ""
            txt_NotPursntContract_Form3.Enabled = False
        Else
            txt_NotPursntContract_Form3.Enabled = True
        End If
        ' New entries start with the buttons disabled and take cumulative totals for the "Others"
        ' category. Edits turn the buttons on and reload the record stored under loopid.
        If Not blnEditMode Then
            Call ButtonEnabled_Or_Disabled(False)
            Call Retrieve_Cumulative_Values("Others", "")

        Else
            Call ButtonEnabled_Or_Disabled(True)
            Call Retrieve_Previously_Saved_Record(loopid)
        End If
    End Sub

    ''' <summary>
    ''' Apart from the button, Enter pressed in txt_KeyInput also closes the form; other keys are ignored.
    ''' </summary>
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click, txt_KeyInput.KeyPress
        If TypeOf e Is System.Windows.Forms.KeyPressEventArgs AndAlso DirectCast(e, System.Windows.Forms.KeyPressEventArgs).KeyChar <> ChrW(13) Then Return
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form just as the close button does.
    ''' </summary>
    Private Sub frm_Form2_SecuritiesAllottedForOtherThanCash_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The reset runs only when DResetIsValid returns True. Enter pressed in txt_KeyInput goes
    ''' through the same check; other keys are ignored.
    ''' </summary>
    Private Sub btn_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reset.Click, txt_KeyInput.KeyDown
        If TypeOf e Is System.Windows.Forms.KeyEventArgs AndAlso DirectCast(e, System.Windows.Forms.KeyEventArgs).KeyCode <> System.Windows.Forms.Keys.Enter Then Return
        If DResetIsValid() Then
            Call Reset_Values_Click()
        End If
    End Sub
End Class
