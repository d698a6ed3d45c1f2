Imports W23ACBLL


''' <summary>
''' Keeps the state shared by the print paths: SendOption fills the list, and slt and _slt are
''' rebuilt on each print attempt. slt holds the company texts that go to clsPrintMBP1. _slt holds
''' companies whose shareholding cell is blank, and they are only used to build the confirmation
''' prompt.
''' </summary>
Public Class FormMBP1_CompnyList
    Dim frm_wait As frm_wait
    Private FormMBP1_bll As FormMBP1_BLL
    Private dv As DataSet = New DataSet
    Dim FrmType As String
    Dim Data_MBP1_ID As Integer
    Dim FYear As Integer
    Dim slt As ArrayList
    Dim SelectYear As String
    Dim _slt As ArrayList
    ''' <summary>
    ''' Must be called before the dialog is used, because it is the only code that fills the list.
    ''' Each call clears the list and reloads it from FormMBP1_BLL using the member ID, form type
    ''' and record ID.
    ''' </summary>
    Public Sub SendOption(ByVal FYear As Integer, ByVal FrmType As String, ByVal Data_MBP1_ID As Integer)

        ' Shows the wait form and pumps messages so it paints before the blocking data call.
        frm_wait = New frm_wait
        frm_wait.Show()
        Application.DoEvents()
        '------------------------------DataSet-------------------------->
        Me.FrmType = FrmType
        Me.Data_MBP1_ID = Data_MBP1_ID
        Me.FYear = FYear


        lvw_FormMBP1_CompanyList.Items.Clear()

        FormMBP1_bll = New FormMBP1_BLL
        dv = FormMBP1_bll.GetData_FormMBP1(SersPubVar.Mem_ID, Me.FrmType, Me.Data_MBP1_ID)
        FormMBP1_bll = Nothing
        ''------------------------------------------------------------------>

        If dv IsNot Nothing Then
            If dv.Tables("tbl_FormMBP1") IsNot Nothing Then
                If dv.Tables("tbl_FormMBP1").Rows.Count > 0 Then
                    Dim lvSrps As ListViewItem

                    Dim drvAny() As DataRow
                    ' The filter is built from the integer ID, so an ID of 15 gives
                    ' "FlagN1=15". Only rows of the notice's table that match it become list items.
                    drvAny = dv.Tables("tbl_FormMBP1").Select("FlagN1=" & Me.Data_MBP1_ID)

                    If drvAny.Length > 0 Then
                        For _i As Integer = 0 To drvAny.Length - 1
                            ' Column 0 shows the trimmed company name. The shareholding text goes
                            ' into SubItems(1), which lies under a zero-width column, so it stays
                            ' hidden but can still be read.
                            lvSrps = lvw_FormMBP1_CompanyList.Items.Add(CStr(drvAny(_i).Item("NameOfCompany")).Trim)
                            lvSrps.SubItems.Add(CStr(drvAny(_i).Item("Shareholding")).Trim)
                        Next
                    End If
                End If
            End If
        End If
        ' The wait form is disposed, but the field still references it until a print path assigns
        ' a new one.
        frm_wait.Hide()
        frm_wait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Escape reaches this handler even when the list has focus, because the designer sets
    ''' KeyPreview.
    ''' </summary>
    Private Sub FormMBP1_CompnyList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        printPdf()
    End Sub

    ''' <summary>
    ''' If any item is checked, only checked items are exported. If none is checked, the user can
    ''' choose the path that exports every company that has a shareholding figure.
    ''' </summary>
    Sub printPdf()
        If lvw_FormMBP1_CompanyList.CheckedItems.Count > 0 Then

            Dim ComnAll_Idx As Integer
            _slt = New ArrayList
            slt = New ArrayList
            ' Suppose three items are checked and one has a blank shareholding. slt then gets all
            ' three and _slt gets the one blank company for the prompt.
            For ComnAll_Idx = 0 To lvw_FormMBP1_CompanyList.Items.Count - 1
                If lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).Checked = True Then
                    If lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).SubItems(1).Text.Trim.Length = 0 Then
                        _slt.Add(CStr(lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).SubItems(0).Text))
                    End If
                    slt.Add(CStr(lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).SubItems(0).Text))
                End If
            Next

            If _slt.Count > 0 Then
                Dim strms As String = ""
                strms = "ระบบต้องการคำนวณหา %ยอดการถือหุ้นโดยระบบ" & System.Environment.NewLine

                For _nx As Integer = 0 To _slt.Count - 1
                    strms = strms & _slt.Item(_nx) & System.Environment.NewLine
                Next


                strms = strms & "หรือไม่"
                'แสดงข้อความในหน้าจอ และแสดงตัวเลือกของ MessageBox (Yes ,No)
                If MessageBox.Show(strms, "ข้อความจากระบบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                    Me.Close()
                    Exit Sub
                End If

            End If


            ' This branch is reached only when at least one item is checked, so slt has at least
            ' one entry here.
            If slt.Count > 0 Then


                frm_wait = New frm_wait
                Me.Hide()
                frm_wait.Show()
                Application.DoEvents()

                Dim Folderdialog As New System.Windows.Forms.FolderBrowserDialog
                Folderdialog.Description = "System Select Folder for exportPdf"

                If Folderdialog.ShowDialog = Windows.Forms.DialogResult.OK Then 'เลือก Folder

                    ' clsPrintMBP1 receives the fiscal year, the record ID, the selected company
                    ' texts and the token-signature flag. Print writes the output into the chosen
                    ' folder.
                    Dim PrintDoc As clsPrintMBP1 = New clsPrintMBP1(FYear, Data_MBP1_ID, slt, SelectYear, chk_DigiSignByToken.Checked)
                    PrintDoc.Print(Folderdialog.SelectedPath)
                    PrintDoc = Nothing
                    Dim resultMsg As DialogResult
                    resultMsg = System.Windows.Forms.MessageBox.Show("บันทึกเรียบร้อยแล้ว" & System.Environment.NewLine, "แจ้งจากระบบ", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

                End If

                Me.Close()

                frm_wait.Close()
                Application.DoEvents()
                frm_wait.Dispose()
                Application.DoEvents()
                frm_wait = Nothing
            End If

        Else
            Dim resultMsg As DialogResult
            resultMsg = System.Windows.Forms.MessageBox.Show("ระบบขอให้คุณเลือกรายการอย่างน้อย" & System.Environment.NewLine & _
                       "หนึ่งที่เพื่อสั่งให้เอกสาร !?....", "แจ้งจากระบบ", MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            If resultMsg = 6 Then
                printPdfwithoutsharcapital()
            End If
        End If
    End Sub


    ''' <summary>
    ''' When _Flag is True, every item with a blank shareholding is checked and listed in _slt for
    ''' the prompt, and every item goes into slt. For example, A (blank) and B ("10") give
    ''' _slt {A} and slt {A, B}, so both are exported. When _Flag is False, both lists stay empty and
    ''' clsPrintMBP1 receives an empty slt.
    ''' </summary>
    Sub printPdfwithoutsharcapital(Optional ByVal _Flag As Boolean = True)
        Dim ComnAll_Idx As Integer

        _slt = New ArrayList
        slt = New ArrayList
        If _Flag = True Then
            For ComnAll_Idx = 0 To lvw_FormMBP1_CompanyList.Items.Count - 1
                If lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).SubItems(1).Text.Trim.Length = 0 Then
                    lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).Checked = True
                    _slt.Add(CStr(lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).SubItems(0).Text))
                    slt.Add(CStr(lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).SubItems(0).Text))
                Else
                    slt.Add(CStr(lvw_FormMBP1_CompanyList.Items(ComnAll_Idx).SubItems(0).Text))
                End If
            Next
        End If

        If _slt.Count > 0 Then
            Dim strms As String = ""
            strms = "ระบบต้องการคำนวณหา %ยอดการถือหุ้นโดยระบบ" & System.Environment.NewLine

            For _nx As Integer = 0 To _slt.Count - 1
                strms = strms & _slt.Item(_nx) & System.Environment.NewLine
            Next


            strms = strms & "หรือไม่"
            'แสดงข้อความในหน้าจอ และแสดงตัวเลือกของ MessageBox (Yes ,No)
            If MessageBox.Show(strms, "ข้อความจากระบบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                frm_wait.Close()
                Application.DoEvents()
                frm_wait.Dispose()
                Application.DoEvents()
                frm_wait = Nothing
                Me.Close()
                Exit Sub
            End If

        End If

        ' A fresh wait form is created here because the one from SendOption has already been
        ' disposed.
        frm_wait = New frm_wait
        Me.Hide()
        frm_wait.Show()
        Application.DoEvents()

        Dim Folderdialog As New System.Windows.Forms.FolderBrowserDialog
        Folderdialog.Description = "System Select Folder for exportPdf"

        If Folderdialog.ShowDialog = Windows.Forms.DialogResult.OK Then 'เลือก Folder


            Dim PrintDoc As clsPrintMBP1 = New clsPrintMBP1(FYear, Data_MBP1_ID, slt, SelectYear, chk_DigiSignByToken.Checked)
            PrintDoc.Print(Folderdialog.SelectedPath)
            PrintDoc = Nothing


            ' The wait form is closed before the success message so the message box is not hidden
            ' behind it.
            frm_wait.Close()
            Application.DoEvents()
            frm_wait.Dispose()
            Application.DoEvents()
            frm_wait = Nothing
            Dim resultMsg As DialogResult
            resultMsg = System.Windows.Forms.MessageBox.Show("บันทึกเรียบร้อยแล้ว" & System.Environment.NewLine, "แจ้งจากระบบ", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

            Me.Close()
        Else

            ' A cancelled folder choice only tears down the wait form, and nothing is written.
            frm_wait.Close()
            Application.DoEvents()
            frm_wait.Dispose()
            Application.DoEvents()
            frm_wait = Nothing

        End If


    End Sub


    ''' <summary>
    ''' Sets every item's Checked state to match the box, so unchecking it also clears any items the
    ''' user checked by hand.
    ''' </summary>
    Private Sub chk_SelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SelectAll.CheckedChanged
        Dim intchkbox As Integer
        Dim intchkbox2 As Integer
        If chk_SelectAll.Checked = True Then
            For intchkbox = 0 To lvw_FormMBP1_CompanyList.Items.Count - 1
                lvw_FormMBP1_CompanyList.Items(intchkbox).Checked = True
            Next
        ElseIf chk_SelectAll.Checked = False Then
            For intchkbox2 = 0 To lvw_FormMBP1_CompanyList.Items.Count - 1
                lvw_FormMBP1_CompanyList.Items(intchkbox2).Checked = False
            Next
        End If
        chk_SelectAll.Enabled = True
    End Sub
End Class
