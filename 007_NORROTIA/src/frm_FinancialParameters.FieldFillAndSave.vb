Imports System.Xml.XPath
Imports Microsoft.Win32
Imports W23ACBLL.FinancialParameter_BLL
Imports W23ACBLL.ParameterStoryNoteCls_BLL
Imports W23ACBLL.Companies_BLL

Partial Public Class frm_FinancialParameters
    Inherits Form

    ''' <summary>
    ''' Financial year used both to load rows in FillData and to stamp every record written by the
    ''' SaveDataSub methods, so loading and saving always address the same year.
    ''' </summary>
    Dim FyearCurr As Integer
    Dim objFinancialParameter_BLL As W23ACBLL.FinancialParameter_BLL
    Dim dss As DataSet
    ''' <summary>
    ''' Passed to GetData as a filter and written as FlagC2 on every saved record, which keeps
    ''' loaded and saved rows in the same group.
    ''' </summary>
    Dim ConstFlagC2 As String


    ''' <summary>
    ''' Comparison totals filled by FillAccountingValues, already multiplied by 10 to the power of
    ''' the absolute value of Flag_Accounting_Standards. ValidateData checks the typed amounts
    ''' against them. Each one keeps its previous value when its row is not found.
    ''' </summary>
    Dim CW1C As Double
    Dim CW1P As Double
    Dim CW4C As Double
    Dim CW21C As Double
    Dim CW21P As Double
    ''' <summary>
    ''' Holds zero or a negative exponent. Only its absolute value is used, as the power of ten
    ''' applied to the comparison totals.
    ''' </summary>
    Dim Flag_Accounting_Standards As Integer

    ''' <summary>
    ''' Loads the year's rows into dss and pushes each tagged amount into its control, using the
    ''' label's Tag as the tag name to look up. It then derives the comparison totals and drops dss.
    ''' </summary>
    Private Sub FillData()
        objFinancialParameter_BLL = New W23ACBLL.FinancialParameter_BLL
        dss = objFinancialParameter_BLL.GetData(ConstFlagC2, FyearCurr, language)
        ' The business object is released right after loading, so the save path must assign a
        ' fresh one before any SaveDataSub method runs.
        objFinancialParameter_BLL = Nothing

        ' If nothing came back, the controls and comparison totals keep whatever they already
        ' held.
        If dss Is Nothing Then
            Return
        End If

        If dss.Tables(str_Table2016) IsNot Nothing Then
            ' With no rows, the controls keep their current text and tags, but the comparison
            ' totals below are still computed.
            If dss.Tables(str_Table2016).Rows.Count > pub_zero Then
                FillDataSub(lbl_Param01.Tag.ToString, txt_Param01)
                FillDataSub(lbl_Param02.Tag.ToString, txt_Param02)
                FillDataSub(lbl_Param03.Tag.ToString, txt_Param03)
                FillDataSub(lbl_Param04.Tag.ToString, txt_Param04)
                FillDataSub(lbl_Param05.Tag.ToString, txt_Param05)
                FillDataSub(lbl_Param06.Tag.ToString, txt_Param06)
                FillDataSub(lbl_Param07.Tag.ToString, txt_Param07)
                FillDataSub(lbl_Param08.Tag.ToString, txt_Param08)
                FillDataSub(lbl_Param09.Tag.ToString, txt_Param09)
                FillDataSub(lbl_Param10.Tag.ToString, txt_Param10)
                FillDataSub(lbl_Param11.Tag.ToString, txt_Param11)
                FillDataSub(lbl_Param12.Tag.ToString, txt_Param12)
                FillDataSub(lbl_Param13.Tag.ToString, txt_Param13)
                FillDataSub(lbl_Param14.Tag.ToString, txt_Param14)
                FillDataSub(lbl_Param15.Tag.ToString, txt_Param15)
                FillDataSub(lbl_Param16.Tag.ToString, txt_Param16)
                FillDataSub(lbl_Param17.Tag.ToString, txt_Param17)
                FillDataSub(lbl_Param18.Tag.ToString, txt_Param18)
                FillDataSub(lbl_Param19.Tag.ToString, txt_Param19)
                FillDataSub(lbl_Param20.Tag.ToString, txt_Param20)
                FillDataSub(lbl_Param21.Tag.ToString, txt_Param21)
                FillDataSub(lbl_Param22.Tag.ToString, txt_Param22)
                FillDataSub(lbl_Param23.Tag.ToString, txt_Param23)
                FillDataSub(lbl_Param24.Tag.ToString, txt_Param24)
                FillDataSub(lbl_Param25.Tag.ToString, txt_Param25)
                FillDataSub(lbl_Param26.Tag.ToString, txt_Param26)
                FillDataSub(lbl_Param27.Tag.ToString, txt_Param27)
                FillDataSub(lbl_Param28.Tag.ToString, txt_Param28)
                FillDataSub(lbl_Param29.Tag.ToString, txt_Param29)
                FillDataSub(lbl_Param30.Tag.ToString, txt_Param30)
                FillDataSub(lbl_Param31.Tag.ToString, txt_Param31)
                FillDataSub(lbl_Param32.Tag.ToString, txt_Param32)
                FillDataSub(lbl_Param33.Tag.ToString, txt_Param33)
                FillDataSub(lbl_Param34.Tag.ToString, txt_Param34)
                FillDataSub(lbl_Param35.Tag.ToString, txt_Param35)
                FillDataSub(lbl_Param36.Tag.ToString, txt_Param36)
                FillDataSub(lbl_Param37.Tag.ToString, txt_Param37)
                FillDataSub(lbl_Param38.Tag.ToString, txt_Param38)
                FillDataSub(lbl_Param39.Tag.ToString, txt_Param39)
                FillDataSub(lbl_Param40.Tag.ToString, txt_Param40)
                ' Param41 holds text rather than an amount, and Param42 is a yes/no choice shown
                ' by a pair of radio buttons.
                FillDataSubString(lbl_Param41.Tag.ToString, txt_Param41)
                FillDataSubStringRDB(lbl_Param42.Tag.ToString, rdb_Param42)
                FillDataSub(lbl_Param43.Tag.ToString, txt_Param43)
                FillDataSub(lbl_Param44.Tag.ToString, txt_Param44)
                FillDataSub(lbl_Param45.Tag.ToString, txt_Param45)
                FillDataSub(lbl_Param46.Tag.ToString, txt_Param46)
                FillDataSub(lbl_Param47.Tag.ToString, txt_Param47)
                FillDataSub(lbl_Param48.Tag.ToString, txt_Param48)
            End If
        End If


        ' This must run before dss is cleared on the next line, because it reads the same DataSet.
        FillAccountingValues()

        dss = Nothing
    End Sub

    ''' <summary>
    ''' Maps the stored code to an exponent, then scales each comparison amount by 10 to that
    ''' exponent's absolute value. Example: a code of 4 gives -5, so a stored amount of 12.5 becomes
    ''' 12.5 × 100000 = 1250000, while codes 0 and 1 give a factor of 1. A code outside 0 to 6
    ''' leaves the exponent as it was, which is zero on first load.
    ''' </summary>
    Private Sub FillAccountingValues()
        If dss.Tables("") IsNot Nothing Then
            If dss.Tables("").Rows.Count > pub_zero Then
                If NN(dss.Tables("").Rows(0)(""), "") = 0 Or NN(dss.Tables("").Rows(0)(""), "") = 1 Then
                    Flag_Accounting_Standards = 0
                ElseIf NN(dss.Tables("").Rows(0)(""), "") = 2 Then
                    Flag_Accounting_Standards = -2
                ElseIf NN(dss.Tables("").Rows(0)(""), "") = 3 Then
                    Flag_Accounting_Standards = -3
                ElseIf NN(dss.Tables("").Rows(0)(""), "") = 4 Then
                    Flag_Accounting_Standards = -5
                ElseIf NN(dss.Tables("").Rows(0)(""), "") = 5 Then
                    Flag_Accounting_Standards = -6
                ElseIf NN(dss.Tables("").Rows(0)(""), "") = 6 Then
                    Flag_Accounting_Standards = -7
                End If
            End If
        End If

        If dss.Tables("") IsNot Nothing Then
            If dss.Tables("").Rows.Count > pub_zero Then
                Dim dr3() As DataRow
                ' Only the first matching row is read, and any further matches are ignored.
                Dim dr1() As DataRow = dss.Tables("").Select("")
                If dr1.Length > pub_zero Then
                    CW1C = NN(dr1(0)(strAmount), "") * Math.Pow(10, Math.Abs(Flag_Accounting_Standards))
                End If
                Dim dr2() As DataRow = dss.Tables("").Select("")
                If dr2.Length > pub_zero Then
                    CW1P = NN(dr2(0)(strAmount), "") * Math.Pow(10, Math.Abs(Flag_Accounting_Standards))
                End If
                dr2 = dss.Tables("").Select("")
                If dr2.Length > pub_zero Then
                    CW4C = NN(dr2(0)(strAmount), "") * Math.Pow(10, Math.Abs(Flag_Accounting_Standards))
                End If
                dr3 = dss.Tables("").Select("")
                If dr3.Length > pub_zero Then
                    CW21C = NN(dr3(0)(strAmount), "") * Math.Pow(10, Math.Abs(Flag_Accounting_Standards))
                End If
                dr3 = dss.Tables("").Select("")
                If dr3.Length > pub_zero Then
                    CW21P = NN(dr3(0)(strAmount), "") * Math.Pow(10, Math.Abs(Flag_Accounting_Standards))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the row by its trimmed tag name, shows the amount formatted with Str_Number_format
    ''' and stores the row ID in the Tag. A missing row shows the default amount and the default ID,
    ''' so a later save carries that ID.
    ''' </summary>
    Private Sub FillDataSub(ByVal XbrlTagName As String, ByVal txt As TextBox)
        Dim Amnt As Double
        Dim ID As Integer

        Dim dr() As DataRow = dss.Tables(str_Table2016).Select("[TagName] ='" & XbrlTagName.Trim & "'")

        Amnt = DB_NumericDefaultValue
        ID = DB_IntDefaultValue

        If dr.Length > pub_zero Then
            Amnt = NN(dr(0)(strAmount), "")
            ID = NN(dr(0)(strID), "")
        End If

        txt.Text = Amnt.ToString(Str_Number_format)
        txt.Tag = ID
    End Sub

    ''' <summary>
    ''' Copies the row's FlagC1 text instead of its amount. Unlike FillDataSub, when no row matches
    ''' it leaves the text and Tag untouched.
    ''' </summary>
    Private Sub FillDataSubString(ByVal XbrlTagName As String, ByVal txt As TextBox)
        Dim dr() As DataRow = dss.Tables(str_Table2016).Select("[TagName] ='" & XbrlTagName.Trim & "'")
        If dr.Length > pub_zero Then
            txt.Text = NNS(dr(0)(strFlagC1)).Trim()
            txt.Tag = NN(dr(0)(strID), "")
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored amount as a yes/no value. The true value checks the given button, the false
    ''' value checks the No button, and any other value leaves both as they were. The row ID goes
    ''' into the Tag either way.
    ''' </summary>
    Private Sub FillDataSubStringRDB(ByVal XbrlTagName As String, ByVal rdb As RadioButton)
        Dim Amnt As Double
        Dim ID As Integer
        Dim dr() As DataRow = dss.Tables(str_Table2016).Select("[TagName] ='" & XbrlTagName.Trim & "'")

        Amnt = DB_NumericDefaultValue
        ID = DB_IntDefaultValue

        If dr.Length > pub_zero Then
            Amnt = NN(dr(0)(strAmount), "")
            ID = NN(dr(0)(strID), "")

            If Amnt = Usage_Value_True Then
                rdb.Checked = Usage_Value_True

            ElseIf Amnt = Usage_Value_False Then
                rdb_Param42No.Checked = Usage_Value_True

            End If

        End If

        rdb.Tag = ID

    End Sub

    ''' <summary>
    ''' Saving happens only when ValidateData returns True, so a blocking mismatch or a No answer
    ''' writes nothing.
    ''' </summary>
    Private Sub Btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Update.Click
        If ValidateData() Then
            SaveData()
        End If
    End Sub
    Private Sub Btn_Close_Click1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Close.Click
        Close()
    End Sub


    ''' <summary>
    ''' This handles the form's own KeyDown, so Escape reaches it while a child control has focus
    ''' only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub Btn_Close_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If eventArgs.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies one text box into the shared record and adds it. Val reads only the leading numeric
    ''' part of the text, so non-numeric text saves as 0. The ID kept in the Tag since loading goes
    ''' with it as the record ID.
    ''' </summary>
    Private Sub SaveDataSub(ByVal XbrlTagName As String, ByVal txt As TextBox)
        objFinancialParameter_BLL.Data_FinancialParameters.ID = CInt(NN(txt.Tag, ""))
        objFinancialParameter_BLL.Data_FinancialParameters.Fyear = FyearCurr
        objFinancialParameter_BLL.Data_FinancialParameters.Amount = Val(txt.Text)
        objFinancialParameter_BLL.Data_FinancialParameters.FlagC2 = ConstFlagC2
        objFinancialParameter_BLL.Data_FinancialParameters.TagName = XbrlTagName
        objFinancialParameter_BLL.AddFinancialParameter()
    End Sub

    ''' <summary>
    ''' Works like SaveDataSub but stores the trimmed text as FlagC1 and sets no Amount.
    ''' </summary>
    Private Sub SaveDataSubString(ByVal XbrlTagName As String, ByVal txt As TextBox)
        objFinancialParameter_BLL.Data_FinancialParameters.ID = CInt(NN(txt.Tag, ""))
        objFinancialParameter_BLL.Data_FinancialParameters.Fyear = FyearCurr
        objFinancialParameter_BLL.Data_FinancialParameters.FlagC1 = txt.Text.Trim()
        objFinancialParameter_BLL.Data_FinancialParameters.TagName = XbrlTagName
        objFinancialParameter_BLL.Data_FinancialParameters.FlagC2 = ConstFlagC2
        objFinancialParameter_BLL.AddFinancialParameter()
    End Sub

    ''' <summary>
    ''' Stores the choice as an amount: the true value when rdb_Param42 is checked, otherwise the
    ''' false value, including when neither button is checked.
    ''' </summary>
    Private Sub SaveDataSubRDB(ByVal XbrlTagName As String, ByVal rdb As RadioButton)
        objFinancialParameter_BLL.Data_FinancialParameters.ID = CInt(NN(rdb.Tag, ""))
        objFinancialParameter_BLL.Data_FinancialParameters.Fyear = FyearCurr
        If rdb_Param42.Checked Then
            objFinancialParameter_BLL.Data_FinancialParameters.Amount = Usage_Value_True
        Else
            objFinancialParameter_BLL.Data_FinancialParameters.Amount = Usage_Value_False
        End If
        objFinancialParameter_BLL.Data_FinancialParameters.TagName = XbrlTagName
        objFinancialParameter_BLL.Data_FinancialParameters.FlagC2 = ConstFlagC2
        objFinancialParameter_BLL.AddFinancialParameter()
    End Sub

    ''' <summary>
    ''' Returns False without asking when Param45 does not equal the comparison balance. Otherwise
    ''' it asks for confirmation if any warning was raised and returns False only when the user
    ''' answers No.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim msg As String
        Dim blnWarning As Boolean
        Dim blnValid As Boolean = True
        blnWarning = False
        msg = ""

        ' This is an exact comparison of doubles. Example: CW1C 500, CW1P 300, CW21C 200 and CW21P
        ' 100 give 800 − 300 = 500, so Param45 must read exactly 500.
        If Val(txt_Param45.Text) <> CW1C + CW1P - (CW21C + CW21P) Then
            blnValid = False
            ' Switches to the parameters tab and focuses the box, so the user lands on the figure
            ' to correct.
            MessageBox.Show("Param45 must match the balance of the accounts.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tab_Parameters.SelectedTab = tabPage_Parameters
            txt_Param45.Focus()
        Else
            ' Both checks only set a warning, and either one failing is enough to raise the
            ' question.
            If Val(txt_Param46.Text) < CW4C Then
                blnWarning = True
                msg = "Param46 is less than the accounts' figure."
            End If
            ' Example: with CW4C at 1000, a Param46 of 1200 and a Param47 of 150 give 1050, which
            ' differs, so the user is asked even though the first check passed.
            If Val(txt_Param46.Text) - Val(txt_Param47.Text) <> CW4C Then
                blnWarning = True
                msg = "Param46 less Param47 does not match the accounts' figure."
            End If
            If blnWarning Then
                Dim result As DialogResult = MessageBox.Show(msg & " Do you want to save anyway?", MsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    blnValid = False
                End If
            End If
            Return blnValid
        End If
        Return blnValid
    End Function

End Class
