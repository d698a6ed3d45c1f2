Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Math

Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from isCashEdited in Sendoption; True means an existing entry is opened for editing,
    ''' False means a new entry is started.
    ''' </summary>
    Dim LienSOH As Boolean
    ''' <summary>
    ''' Identifier of the entry to edit, passed to gv_Form2_SecuritiesAllottedsh_RowClick when
    ''' LienSOH is True.
    ''' </summary>
    Dim Form2_Cash_ID As Int32
    Dim RecNo As Int32
    Dim MainFormId As Int32
    ''' <summary>
    ''' Set to True when an existing entry is opened and False when a new one is started.
    ''' </summary>
    Dim PaidClickedFirstStOH As Boolean
    ''' <summary>
    ''' Must run before the form is used. It stores the caller's state, runs the fill routines,
    ''' limits dates to today and enables or disables fields by PAN, and only then clears the form
    ''' or loads the entry, so those loads come last.
    ''' </summary>
    Public Sub Sendoption(ByVal Form2_Cash_ID As Int32, ByVal recordNo As Integer, ByVal isCashEdited As Boolean, ByVal MainFormId As Integer)
        Me.SetDoubleBuffered
        Me.MainFormId = MainFormId
        Me.Form2_Cash_ID = Form2_Cash_ID
        Me.LienSOH = isCashEdited
        Me.RecNo = recordNo
        ' All fill routines run before the entry is loaded or cleared.
        Call Fillform2Class()
        Call FillxvEquityClass()
        Call FillxiceEquityClass()
        Call FillxivCashClass()
        Call FillxviceBondClass()
        Call FillxviceCashClass()
        Call filldebentureBondClass()
        Call filldebentureCashClass()
        ' Setting MaxDate to today's date stops either picker from accepting a future date.
        txt_i_DATE.MaxDate = System.DateTime.Now.Date
        txt_xv_PaidDateOth.MaxDate = System.DateTime.Now.Date
        ' A PAN counts as given when its trimmed text is non-blank and not exactly "NA". For
        ' example "ABCDE1234F" clears category and name and disables category, while blank or "NA"
        ' leaves category enabled.
        If txt_iii6_PanAfter.Text.Trim.Length > 0 And txt_iii6_PanAfter.Text <> "NA" Then
            txt_iv_Category.Text = ""
            txt_iv_Name.Text = ""
            txt_iv_Category.Enabled = False
        Else
            txt_iv_Category.Enabled = True
        End If
        ' Both linked fields are cleared, but only txt_iv_PanOReg is disabled.
        If txt_iv_PanAfter.Text.Trim.Length > 0 And txt_iv_PanAfter.Text <> "NA" Then
            txt_iv_PanOReg.Text = ""
            txt_iv_PanSR21.Text = ""
            txt_iv_PanOReg.Enabled = False
        Else
            txt_iv_PanOReg.Enabled = True
        End If
        If txt_xv_PanOth.Text.Trim.Length > 0 And txt_xv_PanOth.Text <> "NA" Then
            txt_xv_Category.Text = ""
            txt_xv_Name.Text = ""
            txt_xv_Category.Enabled = False
        Else
            txt_xv_Category.Enabled = True
        End If
        ' The dependency runs the other way here: a filled txt_xvii_PanOReg clears
        ' txt_xvii_PanAfter and txt_xvii_Category and disables txt_xvii_PanAfter.
        If txt_xvii_PanOReg.Text.Trim.Length > 0 And txt_xvii_PanOReg.Text <> "NA" Then
            txt_xvii_PanAfter.Text = ""
            txt_xvii_Category.Text = ""
            txt_xvii_PanAfter.Enabled = False
        Else
            txt_xvii_PanAfter.Enabled = True
        End If

        ' A new entry starts from a cleared form, while an edit reloads the stored entry through
        ' the grid's row-click handler.
        If Not LienSOH = True Then
            PaidClickedFirstStOH = False
            Call ClearForm()
        Else
            PaidClickedFirstStOH = True
            Call gv_Form2_SecuritiesAllottedsh_RowClick(Form2_Cash_ID)
        End If
    End Sub
    ''' <summary>
    ''' Besides btncancel's click, this also handles btnrevise.KeyPress, so Enter pressed on that
    ''' button closes the form; other keys are ignored.
    ''' </summary>
    Private Sub btncancel_Click(sender As System.Object, e As System.EventArgs) Handles btncancel.Click, btnrevise.KeyPress
        If TypeOf e Is System.Windows.Forms.KeyPressEventArgs AndAlso DirectCast(e, System.Windows.Forms.KeyPressEventArgs).KeyChar <> ChrW(13) Then Return
        Me.Close()
    End Sub
    ''' <summary>
    ''' Pressing Enter when the form receives the key closes it without saving.
    ''' </summary>
    Private Sub btncancel_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Runs on btnprevious's click and on Enter in btnrevise (other keys are ignored), and calls reviseData only when
    ''' validateform2allotted returns True, so failed validation saves nothing.
    ''' </summary>
    Private Sub rev_no_Click(sender As Object, e As EventArgs) Handles btnprevious.Click, btnrevise.KeyDown
        If TypeOf e Is System.Windows.Forms.KeyEventArgs AndAlso DirectCast(e, System.Windows.Forms.KeyEventArgs).KeyCode <> System.Windows.Forms.Keys.Enter Then Return
        If validateform2allotted Then
            reviseData()
        End If
    End Sub


End Class
