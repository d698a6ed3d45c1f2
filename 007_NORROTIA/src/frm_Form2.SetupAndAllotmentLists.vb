Imports System.Windows.Forms

Imports W23ACBLL

Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds the caller type passed to Sendoption; nothing else in this file reads it.
    ''' </summary>
    Dim StrFrmType As String
    ''' <summary>
    ''' Filing ID set in Sendoption. Compared with CONST_ADD_NOTEAPPLICABLE_ID to choose between
    ''' defaults and saved values, and passed to every child dialog opened from the two lists.
    ''' </summary>
    Dim Form2_ID As Integer
    ''' <summary>
    ''' Dataset returned by XMLData66_BLL.GetData for the current CompanyID. SetData66 fills
    ''' cmb_Data66 from it.
    ''' </summary>
    Dim Form2_NotTelApp_DS As DataSet
    ''' <summary>
    ''' Lives only inside SetDesig. It is set to Nothing once the designation data has been read.
    ''' </summary>
    Dim objDesig As DesignationMaster
    ''' <summary>
    ''' Designation dataset kept after SetDesig has filled cmb_Desig_Pe_Aut_Sp_Mee from it.
    ''' </summary>
    Dim Df_DS As DataSet
    ''' <summary>
    ''' Replaced by a new list on each Ctrl+A in the cash list. It collects the second-column text
    ''' of removed rows whose first column is above zero.
    ''' </summary>
    Dim ComboDS As ArrayList
    ''' <summary>
    ''' Same as ComboDS, but for the rows removed from ListView1, the other-than-cash list.
    ''' </summary>
    Dim ComboDS_NF As ArrayList
    ''' <summary>
    ''' Set to True just before a cash allotment dialog opens, and passed into that dialog's
    ''' Sendoption.
    ''' </summary>
    Dim IsCashAllotedFor As Boolean
    ''' <summary>
    ''' Set to True just before an other-than-cash allotment dialog opens, and passed into that
    ''' dialog's Sendoption.
    ''' </summary>
    Dim IsOtherThanCashAllotedFor As Boolean
    ''' <summary>
    ''' Key ID read from GetKEYID each time Sendoption runs.
    ''' </summary>
    Dim ConAgainst As Integer
    ''' <summary>
    ''' Methode Used For Creating New Entry And Editin Perticular Entry Form List View Of Form2
    ''' </summary>
    ''' <param name="FrmType">Type Of Form Used For Check Where From Report Form Or Main Data Entry Form Call This</param>
    ''' <remarks>For Check If Call By Report Form Is Called</remarks>
    Public Sub Sendoption(ByVal FrmType As String, ByVal Form2_ID As Integer)
        ' Sendoption must be called before the form is shown, because it fills every list and
        ' field the form displays.
        SetWindowState(Me)
        Me.StrFrmType = FrmType
        Me.ConAgainst = GetKEYID()
        Me.Form2_ID = Form2_ID
        If Form2_ID > 0 Then MoveForm(Form2_ID)

        ' Both pick lists are filled before the branch below loads saved values or sets defaults.
        Me.SetData66()
        Me.SetDesig()
        ' Items and ItemData are cleared together and each Add below pairs them, so index i in
        ' both lists describes the same sub category; the returned indexes are not used.
        Me.cmb_Cat_sub.Items.Clear()
        Me.cmb_Cat_sub.ItemData.Clear()
        'Sub Category Combo Box Item Adding
        Dim SCB_1_2 As Integer = Me.cmb_Cat_sub.Items.Add("Dematerialized ")
        Dim SCB_2_2 As Integer = Me.cmb_Cat_sub.ItemData.Add("1")

        Dim SCB_3 As Integer = Me.cmb_Cat_sub.Items.Add("Rematerialized")
        Dim SCB_4 As Integer = Me.cmb_Cat_sub.ItemData.Add("2")
        Dim SCB_5 As Integer = Me.cmb_Cat_sub.Items.Add("Physically")
        Dim SCB_6 As Integer = Me.cmb_Cat_sub.ItemData.Add("3")
        Dim SCB_7 As Integer = Me.cmb_Cat_sub.Items.Add("Total")
        Dim SCB_8 As Integer = Me.cmb_Cat_sub.ItemData.Add("4")
        ' The last two options carry text codes in ItemData instead of the numbers 1 to 4.
        Dim SCB_9 As Integer = Me.cmb_Cat_sub.Items.Add("Date")
        Dim SCB_10 As Integer = Me.cmb_Cat_sub.ItemData.Add("DATE")
        Dim SCB_11 As Integer = Me.cmb_Cat_sub.Items.Add("HTML")
        Dim SCB_12 As Integer = Me.cmb_Cat_sub.ItemData.Add("HTML")

        'Date Picker Max Date Set 
        Me.DTP1.MaxDate = DateTime.Now.Date
        ' Capping MaxDate at today stops a future date being picked in these three pickers.
        Me.DTP3.MaxDate = DateTime.Now.Date
        Me.DTP5.MaxDate = DateTime.Now.Date
        ' A new not-applicable filing gets SetDefault and then the NOTAPPLICABLE mark in fields 27
        ' to 33; any other ID loads its saved values.
        If Me.Form2_ID = CONST_ADD_NOTEAPPLICABLE_ID Then
            Me.SetDefault()
            Me.txt_Pa_Co_Sa_27.Text = "NOTAPPLICABLE"
            Me.txt_Pa_Co_Sa_Spec_28.Text = "NOTAPPLICABLE"
            Me.txt_Amt_Pa_Pa_Non_Equi_Cur_29.Text = "NOTAPPLICABLE"
            Me.txt_Pa_Offer_Pr_App_Spe_Cur_30.Text = "NOTAPPLICABLE"
            Me.txt_Pa_Pre_Pr_App_31.Text = "NOTAPPLICABLE"
            Me.txt_Pa_Offer_Pr_Offer_32.Text = "NOTAPPLICABLE"
            Me.txt_Pa_Pre_Pr_Offer_33.Text = "NOTAPPLICABLE"
        Else
            Me.SetValueOnApplicationTip(Me.Form2_ID)
        End If
        ' The tab at index 2 is removed every time, so later tabs shift down one place; index 1 is
        ' the tab that the add buttons select.
        Me.TABCON.TabPages.RemoveAt(2)

        ' Each group below is a three-field cascade. A blank parent clears both children, a
        ' NOTAPPLICABLE parent marks the first child, and a blank first child clears the second.
        ' The order matters: when the parent is NOTAPPLICABLE, the first child is marked before
        ' its blank check runs, so the second child keeps its value.
        If Me.txt_Pr_Offer_Pai_Sh_Can_Offer.Text.Trim = "" Then
            Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text = ""
            Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ot.Text = ""
        End If
        If Me.txt_Pr_Offer_Pai_Sh_Can_Offer.Text = "NOTAPPLICABLE" Then
            Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text.Trim = "" Then
            Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ot.Text = ""
        End If


        'Preferential Issues Used For Flow Of Foucs Shift Stating 
        If Me.txt_Pr_Offer_Pr_Is.Text.Trim = "" Then
            Me.txt_Pr_Offer_Pr_Is_Pu_Iss.Text = ""
            Me.txt_Pr_Offer_Pr_Is_Rights_Iss.Text = ""
        End If

        ' Same cascade as the group above, applied to the preferential issue fields.
        If Me.txt_Pr_Offer_Pr_Is.Text = "NOTAPPLICABLE" Then
            Me.txt_Pr_Offer_Pr_Is_Pu_Iss.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_Pr_Offer_Pr_Is_Pu_Iss.Text.Trim = "" Then
            Me.txt_Pr_Offer_Pr_Is_Rights_Iss.Text = ""
        End If

        ' Same cascade for the W_ preferential issue fields.
        If Me.txt_W_Pr_Offer_Pr_Is.Text.Trim = "" Then
            Me.txt_W_Pr_Offer_Pr_Is_Pu_Iss.Text = ""
            Me.txt_W_Pr_Offer_Pr_Is_Rights_Iss.Text = ""
        End If

        If Me.txt_W_Pr_Offer_Pr_Is.Text = "NOTAPPLICABLE" Then
            Me.txt_W_Pr_Offer_Pr_Is_Pu_Iss.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_W_Pr_Offer_Pr_Is_Pu_Iss.Text.Trim = "" Then
            Me.txt_W_Pr_Offer_Pr_Is_Rights_Iss.Text = ""
        End If

        ' Same cascade for the W_QIP fields, with the equity share field acting as the first
        ' child.
        If Me.txt_W_QIP.Text.Trim = "" Then
            Me.txt_W_QIP_Equity_Share.Text = ""
            Me.txt_W_QIP_CCPS.Text = ""
        End If
        If Me.txt_W_QIP.Text = "NOTAPPLICABLE" Then
            Me.txt_W_QIP_Equity_Share.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_W_QIP_Equity_Share.Text.Trim = "" Then
            Me.txt_W_QIP_CCPS.Text = ""
        End If

        ' Same cascade for the C_QIP fields, with the SEBI field acting as the first child.
        If Me.txt_C_QIP.Text.Trim = "" Then
            Me.txt_C_QIP_SEBI.Text = ""
            Me.txt_C_QIP_ESCCPPS.Text = ""
        End If
        If Me.txt_C_QIP.Text = "NOTAPPLICABLE" Then
            Me.txt_C_QIP_SEBI.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_C_QIP_SEBI.Text.Trim = "" Then
            Me.txt_C_QIP_ESCCPPS.Text = ""
        End If

        ' Same cascade for the C_ preferential issue fields.
        If Me.txt_C_Pr_Offer_Pr_Is.Text.Trim = "" Then
            Me.txt_C_Pr_Offer_Pr_Is_Pu_Iss.Text = ""
            Me.txt_C_Pr_Offer_Pr_Is_Rights_Iss.Text = ""
        End If
        If Me.txt_C_Pr_Offer_Pr_Is.Text = "NOTAPPLICABLE" Then
            Me.txt_C_Pr_Offer_Pr_Is_Pu_Iss.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_C_Pr_Offer_Pr_Is_Pu_Iss.Text.Trim = "" Then
            Me.txt_C_Pr_Offer_Pr_Is_Rights_Iss.Text = ""
        End If

        ' Same cascade for the W_ fields about paid shares cancelled on offer.
        If Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer.Text.Trim = "" Then
            Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text = ""
            Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ot.Text = ""
        End If
        If Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer.Text = "NOTAPPLICABLE" Then
            Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text.Trim = "" Then
            Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ot.Text = ""
        End If

        ' Here the parent is compared without Trim, so a parent holding only spaces leaves both
        ' children alone in this step. The Ind check below still clears Ot when Ind is blank.
        If Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer.Text = "" Then
            Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text = ""
            Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ot.Text = ""
        End If
        If Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer.Text = "NOTAPPLICABLE" Then
            Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text = "NOTAPPLICABLE"
        End If
        If Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ind.Text.Trim = "" Then
            Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ot.Text = ""
        End If

        ' Field 27 governs both 28 and 29 directly, not just the next field. On the not-applicable
        ' path all three already read NOTAPPLICABLE, so nothing changes here.
        If Me.txt_Pa_Co_Sa_27.Text = "NOTAPPLICABLE" Then
            Me.txt_Pa_Co_Sa_Spec_28.Text = "NOTAPPLICABLE"
            Me.txt_Amt_Pa_Pa_Non_Equi_Cur_29.Text = "NOTAPPLICABLE"
        ElseIf Me.txt_Pa_Co_Sa_27.Text.Trim = "" Then
            Me.txt_Pa_Co_Sa_Spec_28.Text = ""
            Me.txt_Amt_Pa_Pa_Non_Equi_Cur_29.Text = ""
        End If
        ' Runs after the 27 check, so a blank 28 clears 29 even when 27 holds a value.
        If Me.txt_Pa_Co_Sa_Spec_28.Text.Trim = "" Then
            Me.txt_Amt_Pa_Pa_Non_Equi_Cur_29.Text = ""
        End If

        ' Field 31 governs both 32 and 33 in the same way that 27 governs 28 and 29.
        If Me.txt_Pa_Pre_Pr_App_31.Text = "NOTAPPLICABLE" Then
            Me.txt_Pa_Offer_Pr_Offer_32.Text = "NOTAPPLICABLE"
            Me.txt_Pa_Pre_Pr_Offer_33.Text = "NOTAPPLICABLE"
        ElseIf Me.txt_Pa_Pre_Pr_App_31.Text.Trim = "" Then
            Me.txt_Pa_Offer_Pr_Offer_32.Text = ""
            Me.txt_Pa_Pre_Pr_Offer_33.Text = ""
        End If
        If Me.txt_Pa_Offer_Pr_Offer_32.Text.Trim = "" Then
            Me.txt_Pa_Pre_Pr_Offer_33.Text = ""
        End If
    End Sub

    'Get Value From The Data Master And Set In The Combo Box 
    Private Sub SetData66()
        ' The BLL object is used for one GetData call and then released.
        Dim objData66 As New XMLData66_BLL
        Me.Form2_NotTelApp_DS = objData66.GetData(CompanyID)
        objData66 = Nothing
        Dim DR As DataRow
        ' The combo is cleared only when a dataset came back, so a Nothing result leaves any
        ' earlier items in place.
        If Not Me.Form2_NotTelApp_DS Is Nothing Then
            Me.cmb_Data66.Items.Clear()
            Me.cmb_Data66.ItemData.Clear()
            If Not Me.Form2_NotTelApp_DS.Tables("") Is Nothing Then
                If Me.Form2_NotTelApp_DS.Tables("").Rows.Count > 0 Then
                    For Each DR In Me.Form2_NotTelApp_DS.Tables("").Rows
                        ' Each row's display text is joined from three columns by ConcatText, and
                        ' the row's ID goes into ItemData at the same index.
                        Dim ItemIndex As Integer = Me.cmb_Data66.Items.Add(Me.ConcatText(CStr(NullToValue(DR(""), "")), CStr(NullToValue(DR(""), "")), CStr(NullToValue(DR(""), ""))))
                        Me.cmb_Data66.ItemData.Add(NullToValue(DR("ID"), ""))
                    Next
                    ' Reached only when at least one row exists, so the first entry is
                    ' preselected.
                    Me.cmb_Data66.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    'Join The Non Empty Values Into One Display Text
    Private Function ConcatText(ByVal Text1 As String, ByVal Text2 As String, ByVal Text3 As String) As String
        ' Text1 and Text2 are skipped when they are blank after Trim. Text3 is tested untrimmed,
        ' so a value of only spaces passes the test but its Trim adds nothing. Non-blank parts are
        ' appended in order and the result is trimmed once more.
        Dim Result As String = ""
        If Text1.Trim <> "" Then
            Result = Text1.Trim & ""
        End If
        If Text2.Trim <> "" Then
            Result = Result & Text2.Trim & ""
        End If
        If Text3 <> "" Then
            Result = Result & Text3.Trim & ""
        End If
        Return Result.Trim
    End Function

    'Get Value From The Designation Master And Set In The Combo Box 
    Private Sub SetDesig()
        Me.objDesig = New DesignationMaster
        Me.Df_DS = Me.objDesig.GetDesignationData
        Me.objDesig = Nothing
        ' Unlike SetData66, this combo is cleared unconditionally, so a Nothing dataset or a
        ' missing table leaves it empty.
        Me.cmb_Desig_Pe_Aut_Sp_Mee.Items.Clear()
        Me.cmb_Desig_Pe_Aut_Sp_Mee.ItemData.Clear()

        Dim DR As DataRow
        If Not Me.Df_DS Is Nothing Then
            If Not Me.Df_DS.Tables(DESIGNATION_DTLS_TABLE) Is Nothing Then
                For Each DR In Df_DS.Tables(DESIGNATION_DTLS_TABLE).Rows
                    ' The display text comes from XBRL_Content, and the row ID is stored at the
                    ' matching ItemData index.
                    Me.cmb_Desig_Pe_Aut_Sp_Mee.Items.Add(DR("XBRL_Content"))
                    Me.cmb_Desig_Pe_Aut_Sp_Mee.ItemData.Add(DR("ID"))
                Next
            End If
        End If
        ' No designation is preselected, so the user must choose one.
        Me.cmb_Desig_Pe_Aut_Sp_Mee.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' This also handles btn_Other.KeyPress, so Enter typed on btn_Other closes the form; other keys are ignored.
    ''' </summary>
    Private Sub CloseButtonLst_Securities_to_whom_shares_allotted_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click, btn_Other.KeyPress
        If TypeOf e Is KeyPressEventArgs AndAlso DirectCast(e, KeyPressEventArgs).KeyChar <> ChrW(13) Then Return
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form whenever the form itself receives the key.
    ''' </summary>
    Private Sub CloseButtonLst_Securities_to_whom_shares_allotted_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The form is maximized on every Load, whatever state SetWindowState set earlier.
    ''' </summary>
    Private Sub FrmFormDataEntryForm2_FormWindowStateChange(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' If the cash list is empty, the handler switches to tab 1, warns, focuses the list and stops.
    ''' Otherwise it opens an add dialog while there are fewer than 50 rows. Example: with 49 rows
    ''' the dialog opens with position 49; with 50 rows nothing happens and no message is shown.
    ''' </summary>
    Private Sub btn_AddCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_AddCash.Click
        If Me.lst_Securities_to_whom_shares_allotted_for_cash.Items.Count = 0 Then
            Me.TABCON.SelectTab(1)
            Dim REs As DialogResult = MessageBox.Show(getValueFromMRM(CONST_MISSING_VALUE_NOTIFCATION), LBL_APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim Fo As Boolean = Me.lst_Securities_to_whom_shares_allotted_for_cash.Focus()
            Exit Sub
        End If

        If Me.lst_Securities_to_whom_shares_allotted_for_cash.Items.Count < 50 Then
            Dim frm_Form2_SecuritiesAllottedForCash As New frm_Form2_SecuritiesAllottedForCash
            Me.IsCashAllotedFor = True
            ' The current row count is passed as the new row's position. The dialog result is not
            ' examined.
            frm_Form2_SecuritiesAllottedForCash.Sendoption(ADD_NEW_FORM_L4, Me.lst_Securities_to_whom_shares_allotted_for_cash.Items.Count, IsCashAllotedFor, Me.Form2_ID)
            Dim REs As DialogResult = frm_Form2_SecuritiesAllottedForCash.ShowDialog
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter edits the selected row. Ctrl+A removes every selected row. The loop always reads
    ''' SelectedItems(0) because each Remove shifts the next selected row into position 0; the loop
    ''' count is fixed at the start.
    ''' </summary>
    Private Sub lst_Securities_to_whom_shares_allotted_for_cash_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lst_Securities_to_whom_shares_allotted_for_cash.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Me.Con_BS12()
        End If
        If e.KeyCode = Keys.A And e.Control Then
            ComboDS = New ArrayList

            For X As Integer = 0 To Me.lst_Securities_to_whom_shares_allotted_for_cash.SelectedItems.Count - 1
                ' CDbl raises an InvalidCastException when the first column is not numeric, which
                ' ends the loop with the remaining rows still present.
                If CDbl(Me.lst_Securities_to_whom_shares_allotted_for_cash.SelectedItems(0).SubItems(0).Text) > 0 Then
                    Dim COS123 As Integer = Me.ComboDS.Add(Me.lst_Securities_to_whom_shares_allotted_for_cash.SelectedItems(0).SubItems(1).Text)
                End If
                Me.lst_Securities_to_whom_shares_allotted_for_cash.SelectedItems(0).Remove()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Acts only when a row is selected. It passes the second-column value through Val, so
    ''' non-numeric text gives 0 and "12abc" gives 12, together with the row's index, so the dialog
    ''' edits that row.
    ''' </summary>
    Private Sub Con_BS12()
        If Me.lst_Securities_to_whom_shares_allotted_for_cash.SelectedItems.Count > 0 Then
            Dim frm_Form2_SecuritiesAllottedForCash As New frm_Form2_SecuritiesAllottedForCash
            Me.IsCashAllotedFor = True
            frm_Form2_SecuritiesAllottedForCash.Sendoption(CInt(Val(Me.lst_Securities_to_whom_shares_allotted_for_cash.SelectedItems(0).SubItems(1).Text)), Me.lst_Securities_to_whom_shares_allotted_for_cash.SelectedItems(0).Index, Me.IsCashAllotedFor, Me.Form2_ID)
            Dim REs As DialogResult = frm_Form2_SecuritiesAllottedForCash.ShowDialog
            frm_Form2_SecuritiesAllottedForCash = Nothing
        End If
    End Sub

    ''' <summary>
    ''' A double-click does the same as Enter.
    ''' </summary>
    Private Sub lst_Securities_to_whom_shares_allotted_for_cash_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lst_Securities_to_whom_shares_allotted_for_cash.MouseDoubleClick
        Call Me.Con_BS12()
    End Sub

    ''' <summary>
    ''' This also handles Enter on btn_Other (other keys are ignored). The guard checks the cash list, not ListView1, so no
    ''' other-than-cash row can be added until the cash list has at least one row.
    ''' </summary>
    Private Sub btn_AddOtherThanCash_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_AddOtherThanCash.Click, btn_Other.KeyDown
        If TypeOf e Is KeyEventArgs AndAlso DirectCast(e, KeyEventArgs).KeyCode <> Keys.Enter Then Return
        If Me.lst_Securities_to_whom_shares_allotted_for_cash.Items.Count = 0 Then
            Me.TABCON.SelectTab(1)
            Dim REs As DialogResult = MessageBox.Show(getValueFromMRM(CONST_MISSING_VALUE_NOTIFCATION), LBL_APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim Fo As Boolean = Me.lst_Securities_to_whom_shares_allotted_for_cash.Focus()
            Exit Sub
        End If

        ' There is a 50-row limit on ListView1; at 50 rows nothing happens and no message is
        ' shown.
        If Me.ListView1.Items.Count < 50 Then
            Dim frm_Form2_SecuritiesAllottedForOtherCash As New frm_Form2_SecuritiesAllottedForOtherThanCash
            Me.IsOtherThanCashAllotedFor = True
            frm_Form2_SecuritiesAllottedForOtherCash.Sendoption(ADD_NEW_FORM_L4, Me.ListView1.Items.Count, Me.IsOtherThanCashAllotedFor, Me.Form2_ID)
            Dim REs As DialogResult = frm_Form2_SecuritiesAllottedForOtherCash.ShowDialog
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same Enter and Ctrl+A behaviour as the cash list; the second-column texts go into
    ''' ComboDS_NF.
    ''' </summary>
    Private Sub lst_Securities_to_whom_shares_allotted_other_than_cash_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Me.Con_BS123()
        End If
        If e.KeyCode = Keys.A And e.Control Then
            ComboDS_NF = New ArrayList

            For X As Integer = 0 To Me.ListView1.SelectedItems.Count - 1
                If CDbl(Me.ListView1.SelectedItems(0).SubItems(0).Text) > 0 Then
                    Dim COS13 As Integer = Me.ComboDS_NF.Add(Me.ListView1.SelectedItems(0).SubItems(1).Text)
                End If
                Me.ListView1.SelectedItems(0).Remove()
            Next
        End If
    End Sub
    ''' <summary>
    ''' The other-than-cash counterpart of Con_BS12. It passes Val of the second column and the
    ''' selected row's index.
    ''' </summary>
    Private Sub Con_BS123()
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim frm_Form2_SecuritiesAllottedForOtherThanCash As New frm_Form2_SecuritiesAllottedForOtherThanCash
            Me.IsOtherThanCashAllotedFor = True
            frm_Form2_SecuritiesAllottedForOtherThanCash.Sendoption(CInt(Val(Me.ListView1.SelectedItems(0).SubItems(1).Text)), Me.ListView1.SelectedItems(0).Index, Me.IsOtherThanCashAllotedFor, Me.Form2_ID)
            Dim REs As DialogResult = frm_Form2_SecuritiesAllottedForOtherThanCash.ShowDialog
            frm_Form2_SecuritiesAllottedForOtherThanCash = Nothing
        End If
    End Sub

    Private Sub lst_Securities_to_whom_shares_allotted_other_than_cash_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        Call Me.Con_BS123()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Saving happens only when ValidateControlsData returns True; otherwise nothing is
        ' written.
        If Me.ValidateControlsData Then
            Me.btnForm2Save()
        End If

    End Sub

End Class
