Imports Microsoft.VisualBasic
Imports WebWinFormsUI.Docking
Imports System
Imports System.IO
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.UtilCls.AmazonS3.Storage

Imports System.Runtime.InteropServices.ComTypes
Imports System.Diagnostics

Partial Public Class uc_MdiMain
    Inherits System.Windows.Forms.UserControl


    Private waitform As frm_wait

    ''' <summary>
    ''' Checks that the company master is complete, then opens either the Form1A update screen or a
    ''' blank Form1A. If the master is incomplete, it instead offers to open the company master. The
    ''' wait cursor set at the start is reset at the end on every path, including when the user
    ''' answers No.
    ''' </summary>
    Private Sub Company_Master_Click(sender As System.Object, e As System.EventArgs) Handles CompanyMasterToolStripMenuItem.Click

        Me.Cursor = Cursors.WaitCursor
        ' When this returns False, no Form1A screen opens at all and the user is only offered the
        ' company master.
        If chk_Is_Data_Complete() = True Then
            Dim objform1ABLL As New Form1A_BLL
            Dim dtform1A As DataSet
            dtform1A = objform1ABLL.GetDataMain(CLSCompny.c_CoRegNo)
            ' DataSet.Tables(name) returns Nothing when the table is absent, so a missing director
            ' table and an empty one both end in the blank new-entry Form1A.
            If dtform1A.Tables(FB1DT.tbl_FB_Form1A_Director) IsNot Nothing Then
                If dtform1A.Tables(FB1DT.tbl_FB_Form1A_Director).Rows.Count > 0 Then
                    ' The update screen is a local instance with no MdiParent, so it opens as its
                    ' own top-level window and is not kept in formCollection.
                    Dim frmform1A As New frm_Form1A_NewOrUpdate
                    frmform1A.Sendoption(QueryString.DS_FB_Form1A_Director)
                    Me.Cursor = Cursors.Default
                    frmform1A.Show()
                Else
                    ' Putting a new instance in the shared slot replaces whatever frm_Form1A it
                    ' held; the earlier window is not closed here. The True argument to Sendoption
                    ' is the one difference from the update path.
                    formCollection.frmform1A = New frm_Form1A()
                    formCollection.frmform1A.Sendoption(QueryString.DS_FB_Form1A_Director, True)
                    formCollection.frmform1A.MdiParent = formCollection.MDImain
                    formCollection.frmform1A.Show()

                End If
            Else
                formCollection.frmform1A = New frm_Form1A()
                formCollection.frmform1A.Sendoption(QueryString.DS_FB_Form1A_Director, True)
                formCollection.frmform1A.MdiParent = formCollection.MDImain
                Me.Cursor = Cursors.Default
                formCollection.frmform1A.Show()
            End If


            objform1ABLL = Nothing
            dtform1A = Nothing
        Else
            Dim Result As Integer
            ' Only a Yes answer goes on to the company master; No just falls through to the cursor
            ' reset.
            Result = MessageBox.Show(MsgConstValue.msgc_5, MsgConstValue.msgHead_AddCompany, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If Result = DialogResult.Yes Then
                ' Keeps a single company master window: a new one is built when the slot is empty
                ' or its window has been closed (disposed), otherwise the open one is just
                ' focused.
                If formCollection.frm_CompanyMas Is Nothing Then
                    formCollection.frm_CompanyMas = New Frm_CompanyMas()
                    formCollection.frm_CompanyMas.MdiParent = formCollection.MDImain
                    ' The company master is always opened with the DS_COMPANY_MAS_MODE_FALSE mode
                    ' value from this menu.
                    formCollection.frm_CompanyMas.SendOption(QueryString.DS_COMPANY_MAS_MODE, QueryString.DS_COMPANY_MAS_MODE_FALSE)
                    formCollection.frm_CompanyMas.Show()
                ElseIf formCollection.frm_CompanyMas.IsDisposed Then
                    formCollection.frm_CompanyMas = New Frm_CompanyMas()
                    formCollection.frm_CompanyMas.MdiParent = formCollection.MDImain
                    formCollection.frm_CompanyMas.SendOption(QueryString.DS_COMPANY_MAS_MODE, QueryString.DS_COMPANY_MAS_MODE_FALSE)
                    formCollection.frm_CompanyMas.Show()
                Else
                    formCollection.frm_CompanyMas.Focus()
                End If
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads the company record for the current registration number and returns False on the first
    ''' required field found blank. The fields are checked in order: number of directors, period,
    ''' from date and to date (CompanyMaster1), then the financial year (CompanyMaster3). Values go
    ''' through the ENT getters and are trimmed, so a value of only spaces counts as blank.
    ''' </summary>
    Private Function chk_Is_Data_Complete() As Boolean
        Dim RetVal As Boolean = True
        Try
            Dim dtCompany As DataSet
            Dim objCompanyMasterBLL As New W23ACBLL.CompanyMaster
            dtCompany = objCompanyMasterBLL.GetCompanydata(CLSCompny.c_CoRegNo)
            ' Only row 0 is examined; when CompanyMaster1 has no rows every check is skipped and
            ' the function returns True.
            If dtCompany.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows.Count > 0 Then
                If ENT.D_FB_CM_NO_OF_DIRECTOR.GetValue(dtCompany.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows(0).Item(FB1DT.fld_CM_NO_OF_DIRECTOR)).ToString.Trim = "" Then
                    Return False
                ElseIf ENT.D_FB_CM_PERIOD.GetValue(dtCompany.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows(0).Item(FB1DT.fld_CM_PERIOD)).ToString.Trim = "" Then
                    Return False
                ElseIf ENT.D_FB_CM_FROM_DATE.GetValue(dtCompany.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows(0).Item(FB1DT.fld_CM_FROM_DATE)).ToString.Trim = "" Then
                    Return False
                ElseIf ENT.D_FB_CM_TO_DATE.GetValue(dtCompany.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows(0).Item(FB1DT.fld_CM_TO_DATE)).ToString.Trim = "" Then
                    Return False
                ElseIf ENT.CM_FINANCIAL_YEAR.GetValue(dtCompany.Tables(FB1DT.TBL_FB_CompanyMaster3).Rows(0).Item(FB1DT.Fld_CM_FINANCIAL_YEAR)).ToString.Trim.Length <> 4 Then
                    Return False

                End If
            End If
        Catch ex As Exception
            RetVal = True
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' The menu item and the toolbar button (handled by Form32 below) share one code path.
    ''' </summary>
    Private Sub Form32_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemForm32.Click
        Form32()
    End Sub

    ''' <summary>
    ''' Asks the BLL whether a Form32 record exists for this company id and registration number. If
    ''' so, it opens the new-or-update screen as a standalone window. Otherwise it opens a blank
    ''' frm_Form32 as an MDI child with the company-id option and the new-entry flag.
    ''' </summary>
    Private Sub Form32() Handles ToolStripForm32.Click
        Me.Cursor = Cursors.WaitCursor
        Dim objform32 As New Form32_BLL
        If objform32.CheckRecordExist(CLSCompny.c_CompId, CLSCompny.c_CoRegNo) = True Then
            Dim frm32Up As New frm_Form32_NewOrUpdate()
            Me.Cursor = Cursors.Default
            frm32Up.Show()
        Else
            formCollection.frmForm32 = New frm_Form32
            formCollection.frmForm32.MdiParent = formCollection.MDImain
            Me.Cursor = Cursors.Default
            formCollection.frmForm32.Sendoption(DS_Company_Id, True)
            formCollection.frmForm32.Show()
        End If
        objform32 = Nothing
    End Sub

    Private Sub FORMDPT_3_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemFormDPT_3.Click
        Form_DPT3()
    End Sub

    ''' <summary>
    ''' Loads the DPT-3 master for the registration number and company id. When that table has rows
    ''' it opens Form_Update_DP3 with the DPT-3 title as a standalone window. A missing or empty
    ''' table opens a blank FORMDPT_3 as an MDI child in new-entry mode. The two blank-form branches
    ''' are identical.
    ''' </summary>
    Private Sub Form_DPT3() Handles ToolStripFormDPT_3.Click
        Me.Cursor = Cursors.WaitCursor
        Dim objform_dpt3_bll As New Form_DPT3_BLL()
        Dim dsform_dpt3 As DataSet
        dsform_dpt3 = objform_dpt3_bll.GetMaster_Form_DPT3(CLSCompny.c_CoRegNo, FinYear)
        If dsform_dpt3.Tables(TBL_FB_Form_DPT3_DB) IsNot Nothing Then

            If dsform_dpt3.Tables(TBL_FB_Form_DPT3_DB).Rows.Count > 0 Then
                Dim formupdatedpt3 As New Form_Update_DP3
                formupdatedpt3.Sendoption(DPT3_TITLE)
                Me.Cursor = Cursors.Default
                formupdatedpt3.Show()
            Else
                formCollection.FORMDPT_3 = New FORMDPT_3()
                formCollection.FORMDPT_3.SendOption(DPT3_TITLE, True)
                formCollection.FORMDPT_3.MdiParent = formCollection.MDImain
                Me.Cursor = Cursors.Default
                formCollection.FORMDPT_3.Show()
            End If
        Else
            formCollection.FORMDPT_3 = New FORMDPT_3()
            formCollection.FORMDPT_3.SendOption(DPT3_TITLE, True)
            formCollection.FORMDPT_3.MdiParent = formCollection.MDImain
            Me.Cursor = Cursors.Default
            formCollection.FORMDPT_3.Show()
        End If
        objform_dpt3_bll = Nothing
        dsform_dpt3 = Nothing
    End Sub

    Private Sub FormADT_1_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemFormADT_1.Click
        formADT_1()
    End Sub

    ''' <summary>
    ''' Same dispatch as the DPT-3 handler but for ADT-1: existing rows open Form_Update_ADT1 on its
    ''' own, while a missing or empty table opens a blank FormADT_1 under the MDI main form.
    ''' </summary>
    Private Sub formADT_1() Handles ToolStripFormADT_1.Click
        Me.Cursor = Cursors.WaitCursor
        Dim objformADT_1_bll As New FormADT1_BLL()
        Dim dsformADT_1 As DataSet
        dsformADT_1 = objformADT_1_bll.GetMaster_Form_ADT1(CLSCompny.c_CoRegNo, FinYear)
        If dsformADT_1.Tables(TBL_FB_Form_ADT_1) IsNot Nothing Then

            If dsformADT_1.Tables(TBL_FB_Form_ADT_1).Rows.Count > 0 Then
                Dim frmformADT_1_Up As New Form_Update_ADT1
                frmformADT_1_Up.Sendoption(ADT1_TITLE)
                Me.Cursor = Cursors.Default
                frmformADT_1_Up.Show()
            Else
                formCollection.FormADT_1 = New FormADT_1()
                formCollection.FormADT_1.SendOption(ADT1_TITLE, True)
                formCollection.FormADT_1.MdiParent = formCollection.MDImain
                Me.Cursor = Cursors.Default
                formCollection.FormADT_1.Show()
            End If
        Else
            formCollection.FormADT_1 = New FormADT_1()
            formCollection.FormADT_1.SendOption(ADT1_TITLE, True)
            formCollection.FormADT_1.MdiParent = formCollection.MDImain
            Me.Cursor = Cursors.Default
            formCollection.FormADT_1.Show()
        End If
        objformADT_1_bll = Nothing
        dsformADT_1 = Nothing
    End Sub


    Private Sub FormCHG_3_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemFormCHG_3.Click
        Form23()
    End Sub

    ''' <summary>
    ''' Reached from both the CHG-3 menu item and its toolbar button. This handler shows the shared
    ''' wait form instead of changing the cursor. DoEvents right after Show lets the wait window
    ''' paint before the blocking GetData call.
    ''' </summary>
    Private Sub Form23() Handles ToolStripFormCHG_3.Click
        waitform = New frm_wait()
        waitform.Show()
        System.Windows.Forms.Application.DoEvents()

        Try
        Dim objform23 As New Form23_BLL
        Dim dsform23 As DataSet
        dsform23 = objform23.GetData(CLSCompny.c_CoRegNo, FinYear)
        If dsform23.Tables(RegTBL.TBL_Form23) IsNot Nothing Then
            If dsform23.Tables(RegTBL.TBL_Form23).Rows.Count > 0 Then
                Dim form23Up As New frm_Form23_NewOrUpdate()
                ' The Form23 table name doubles as the option passed to both the update form and
                ' the blank form.
                form23Up.Sendoption(RegTBL.TBL_Form23)
                form23Up.Show()
            Else
                formCollection.Frm_Form23 = New frm_Form23()
                formCollection.Frm_Form23.Sendoption(RegTBL.TBL_Form23, True)
                formCollection.Frm_Form23.MdiParent = formCollection.MDImain
                formCollection.Frm_Form23.Show()
            End If
        Else
            formCollection.Frm_Form23 = New frm_Form23()
            formCollection.Frm_Form23.Sendoption(RegTBL.TBL_Form23, True)
            formCollection.Frm_Form23.MdiParent = formCollection.MDImain
            formCollection.Frm_Form23.Show()
        End If

        Finally
        ' The wait form is closed and disposed before the final DoEvents, so its window is gone
        ' before control returns to the menu.
        waitform.Close()
        waitform.Dispose()
        End Try
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub FormMGT15_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_FormMGT15.Click

        ' MGT-15 has no existence check: every click makes a new instance in the shared slot and
        ' opens it in new mode.
        formCollection.FormMGT_15vb = New FormMGT_15vb()
        formCollection.FormMGT_15vb.MdiParent = formCollection.MDImain
        formCollection.FormMGT_15vb.SendOption(General.M_QS_NEW)
        formCollection.FormMGT_15vb.Show()
    End Sub
    Private Sub Form28_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Form28.Click
        Form28()
    End Sub
    ''' <summary>
    ''' The same Form28 template constant goes to CheckRecordExist and to Sendoption, so the check
    ''' and the opened GNL-2 screen both refer to the Form28 template.
    ''' </summary>
    Private Sub Form28() Handles ToolStripForm28.Click
        Me.Cursor = Cursors.WaitCursor
        Dim obj28BLL As New FormGNL2_BLL
        If obj28BLL.CheckRecordExist(FinYear, CLSCompny.c_CompId, General.G_FORMGNL2_TEMPLATE_FORM28) = True Then
            Dim frmform28 As New frm_FormGNL2_NewOrUpdate
            Me.Cursor = Cursors.Default
            frmform28.Sendoption(General.G_FORMGNL2_TEMPLATE_FORM28)
            frmform28.Show()
        Else
            formCollection.Form28 = New frm_FormGNL2()
            formCollection.Form28.MdiParent = formCollection.MDImain
            Me.Cursor = Cursors.Default
            formCollection.Form28.Sendoption(General.G_FORMGNL2_TEMPLATE_FORM28, True)
            formCollection.Form28.Show()
        End If
        obj28BLL = Nothing
    End Sub
    Private Sub Form29_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Form29.Click
        Form29()
    End Sub

    ''' <summary>
    ''' Unlike Form28, the GNL-3 existence check takes no template argument, and the update screen
    ''' is shown without any Sendoption call. Only the blank form receives the Form29 template and
    ''' the new-entry flag.
    ''' </summary>
    Private Sub Form29() Handles ToolStripForm29.Click
        Me.Cursor = Cursors.WaitCursor
        Dim obj29BLL As New FormGNL3_BLL
        If obj29BLL.CheckRecordExist(CLSCompny.c_CompId, CLSCompny.c_CoRegNo) = True Then
            Dim frmform29 As New frm_FormGNL3_NewOrUpdate
            Me.Cursor = Cursors.Default
            frmform29.Show()
        Else
            formCollection.Form29 = New frm_FormGNL3()
            formCollection.Form29.MdiParent = formCollection.MDImain
            Me.Cursor = Cursors.Default
            formCollection.Form29.Sendoption(General.G_FORMGNL3_TEMPLATE_FORM29, True)
            formCollection.Form29.Show()
        End If
        obj29BLL = Nothing
    End Sub

    Private Sub MenuItem_Form18_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Form18.Click
        Form18()
    End Sub

    ''' <summary>
    ''' Uses the same wait-form pattern as Form23, applied to Form18 data. A blank Form18 is shown
    ''' only while the company master slot is Nothing. Any reference held there, even to a closed
    ''' window, makes it close the fresh instance instead of showing it.
    ''' </summary>
    Private Sub Form18() Handles ToolStripForm18.Click

        waitform = New frm_wait()
        waitform.Show()
        System.Windows.Forms.Application.DoEvents()

        Try
        Dim objform18 As New Form18_BLL
        Dim dsform18 As DataSet
        dsform18 = objform18.GetData(CLSCompny.c_CoRegNo, CLSCompny.c_CompId)
        If dsform18.Tables(TBL_FB_Form18) IsNot Nothing Then
            If dsform18.Tables(TBL_FB_Form18).Rows.Count > 0 Then
                Dim frm18up As New frm_Form18_NewOrUpdate()
                frm18up.Sendoption(TBL_FB_Form18)
                frm18up.Show()
            Else
                formCollection.frm18 = New frm_Form18()
                formCollection.frm18.Sendoption(TBL_FB_Form18, True)
                If formCollection.frm_CompanyMas IsNot Nothing Then
                    formCollection.frm18.Close()
                Else
                    formCollection.frm18.MdiParent = formCollection.MDImain
                    formCollection.frm18.Show()
                End If


            End If
        Else
            formCollection.frm18 = New frm_Form18()
            formCollection.frm18.Sendoption(TBL_FB_Form18, True)
            If formCollection.frm_CompanyMas IsNot Nothing Then
                formCollection.frm18.Close()
            Else
                formCollection.frm18.MdiParent = formCollection.MDImain
                formCollection.frm18.Show()
            End If
        End If

        Finally
        waitform.Close()
        waitform.Dispose()
        End Try
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Shows the SelectFormat dialog typed as the AOC register and reads the user's choice from
    ''' FormOpenType rather than from the dialog result. A value of 0 exits, 1 opens FormRegister
    ''' and 2 opens RegisterKmp_Ex; any other value opens nothing. Both screens receive an empty
    ''' option string.
    ''' </summary>
    Private Sub RegisterKmpAnnualReturn_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemRegisterKmp_AnnualReturn.Click
        formCollection.frmSelectFormat = New SelectFormat()
        formCollection.frmSelectFormat.Frm_type = General.G_REGISTER_AOC
        Dim result As DialogResult = formCollection.frmSelectFormat.ShowDialog()
        If formCollection.frmSelectFormat.FormOpenType = 0 Then
            Exit Sub
        End If
        Dim BLLReg As New Rgister_BLL
        If formCollection.frmSelectFormat.FormOpenType = 1 Then
            formCollection.FormRegister = New FormRegister

            formCollection.FormRegister.MdiParent = formCollection.MDImain
            formCollection.FormRegister.sendoption("")
            formCollection.FormRegister.Show()
        ElseIf formCollection.frmSelectFormat.FormOpenType = 2 Then
            formCollection.Frm_RegKmp_Ex = New RegisterKmp_Ex

            formCollection.Frm_RegKmp_Ex.MdiParent = formCollection.MDImain
            formCollection.Frm_RegKmp_Ex.sendoption("")
            formCollection.Frm_RegKmp_Ex.Show()
        End If
    End Sub

    ''' <summary>
    ''' After the format choice, RecordExit decides whether a date range is needed. With no CHG-7
    ''' records, the chosen screen opens with G_DEFAULT for both dates. With records, the selectdate
    ''' dialog supplies the range.
    ''' </summary>
    Private Sub MenuItem_ChangeDetail_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_ChangeDetail.Click
        formCollection.frmSelectFormat = New SelectFormat()
        formCollection.frmSelectFormat.Frm_type = General.G_REGISTER_CHG
        Dim result As DialogResult = formCollection.frmSelectFormat.ShowDialog()
        If formCollection.frmSelectFormat.FormOpenType = 0 Then
            ' Only on cancel is the shared SelectFormat reference cleared in this handler; the
            ' other paths leave it set.
            formCollection.frmSelectFormat = Nothing
            Exit Sub
        End If
        Dim BLLReg As New CHG_7_BLL
        Dim result1 As Integer = BLLReg.RecordExit(CLSCompny.c_CoRegNo)
        If result1 = General.G_NOTEXIST Then
            If formCollection.frmSelectFormat.FormOpenType = 1 Then
                formCollection.FormCHG7 = New FormCHG7

                formCollection.FormCHG7.MdiParent = formCollection.MDImain
                formCollection.FormCHG7.sendoption(General.G_DEFAULT, General.G_DEFAULT)
                formCollection.FormCHG7.Show()
            ElseIf formCollection.frmSelectFormat.FormOpenType = 2 Then
                formCollection.FormCHGExcel = New FrmCHGExcel
                formCollection.FormCHGExcel.MdiParent = formCollection.MDImain
                formCollection.FormCHGExcel.sendoption(General.G_DEFAULT, General.G_DEFAULT)
                formCollection.FormCHGExcel.Show()

            End If
        Else
            Dim datd As New selectdate
            Dim result2 As DialogResult = datd.ShowDialog()
            ' And (not AndAlso) evaluates both sides, and both dates must be above zero. For
            ' example, from 0 and to 5 opens nothing and the handler ends silently.
            If datd.dt_from > 0 And datd.dt_to > 0 Then
                If formCollection.frmSelectFormat.FormOpenType = 1 Then
                    formCollection.FormCHG7 = New FormCHG7

                    formCollection.FormCHG7.MdiParent = formCollection.MDImain
                    formCollection.FormCHG7.sendoption(datd.dt_from, datd.dt_to)
                    formCollection.FormCHG7.Show()
                ElseIf formCollection.frmSelectFormat.FormOpenType = 2 Then
                    formCollection.FormCHGExcel = New FrmCHGExcel
                    formCollection.FormCHGExcel.MdiParent = formCollection.MDImain
                    formCollection.FormCHGExcel.sendoption(datd.dt_from, datd.dt_to)
                    formCollection.FormCHGExcel.Show()

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Uses the same format-then-date flow as the change-detail handler, applied to the MBP
    ''' register. Form_MBP is option 1 and Frm_MBPExcel1 is option 2. The SelectFormat reference is
    ''' cleared only at the end of the date-range path.
    ''' </summary>
    Private Sub MenuItemRegistrationDetailsOfMBP_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemRegistrationDetailsOfMBP.Click
        formCollection.frmSelectFormat = New SelectFormat()
        formCollection.frmSelectFormat.Frm_type = General.G_REGISTER_MBP
        formCollection.frmSelectFormat.ShowDialog()
        If formCollection.frmSelectFormat.FormOpenType = 0 Then
            Exit Sub
        End If
        Dim BLLReg As New Reg_MBP_BLL
        Dim result1 As Integer = BLLReg.RecordExit(CLSCompny.c_CoRegNo)
        If result1 = General.G_NOTEXIST Then
            If formCollection.frmSelectFormat.FormOpenType = 1 Then
                formCollection.FormMBP = New Form_MBP

                formCollection.FormMBP.MdiParent = formCollection.MDImain
                formCollection.FormMBP.sendoption(General.G_DEFAULT, General.G_DEFAULT)
                formCollection.FormMBP.Show()
            ElseIf formCollection.frmSelectFormat.FormOpenType = 2 Then
                formCollection.FormMBPExcel = New Frm_MBPExcel1
                formCollection.FormMBPExcel.MdiParent = formCollection.MDImain
                formCollection.FormMBPExcel.sendoption(General.G_DEFAULT, General.G_DEFAULT)
                formCollection.FormMBPExcel.Show()

            End If
        Else
            Dim datd As New selectdate
            datd.ShowDialog()
            ' Both dates returned by selectdate must be greater than zero; otherwise the chosen
            ' format is dropped without a message.
            If datd.dt_from > 0 And datd.dt_to > 0 Then
                If formCollection.frmSelectFormat.FormOpenType = 1 Then
                    formCollection.FormMBP = New Form_MBP

                    formCollection.FormMBP.MdiParent = formCollection.MDImain
                    formCollection.FormMBP.sendoption(datd.dt_from, datd.dt_to)
                    formCollection.FormMBP.Show()
                ElseIf formCollection.frmSelectFormat.FormOpenType = 2 Then
                    formCollection.FormMBPExcel = New Frm_MBPExcel1
                    formCollection.FormMBPExcel.MdiParent = formCollection.MDImain
                    formCollection.FormMBPExcel.sendoption(datd.dt_from, datd.dt_to)
                    formCollection.FormMBPExcel.Show()

                End If

            End If
            datd = Nothing
            formCollection.frmSelectFormat = Nothing

        End If
    End Sub

    ''' <summary>
    ''' The MBP-4 register always opens fresh, in company-master mode DS_COMPANY_MAS_MODE_FALSE,
    ''' with no record check.
    ''' </summary>
    Private Sub RegisterMBP_4_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemMBPRegister.Click
        formCollection.frmRegisterMBP4 = New RegisterMBP_4
        formCollection.frmRegisterMBP4.MdiParent = formCollection.MDImain
        formCollection.frmRegisterMBP4.sendoption(DS_COMPANY_MAS_MODE, DS_COMPANY_MAS_MODE_FALSE)
        formCollection.frmRegisterMBP4.Show()
    End Sub
    ''' <summary>
    ''' Same format-then-date flow as the MBP handler, applied to MBP-3. The exception is the
    ''' no-records path: it passes the company-master mode pair instead of G_DEFAULT dates.
    ''' </summary>
    Private Sub MenuItemRegistrationOfMRP3_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemRegistrationOfMRP3.Click
        formCollection.frmSelectFormat = New SelectFormat()
        formCollection.frmSelectFormat.Frm_type = General.G_REGISTER_MBP_3
        Dim result As DialogResult = formCollection.frmSelectFormat.ShowDialog()
        If formCollection.frmSelectFormat.FormOpenType = 0 Then
            Exit Sub
        End If
        Dim BLLReg As New MBP_3_BLL
        Dim result1 As Integer = BLLReg.RecordExit(CLSCompny.c_CoRegNo)
        If result1 = General.G_NOTEXIST Then
            If formCollection.frmSelectFormat.FormOpenType = 1 Then
                formCollection.FrmRegisterMBP3 = New RegisterMBP_3
                formCollection.FrmRegisterMBP3.MdiParent = formCollection.MDImain
                ' In this branch the two sendoption arguments are mode constants, while the date
                ' branch below passes dt_from and dt_to through the same two parameters.
                formCollection.FrmRegisterMBP3.sendoption(DS_COMPANY_MAS_MODE, DS_COMPANY_MAS_MODE_FALSE)
                formCollection.FrmRegisterMBP3.Show()
            ElseIf formCollection.frmSelectFormat.FormOpenType = 2 Then
                formCollection.FrmMBP3Excel = New FrmMBP_3Excel
                formCollection.FrmMBP3Excel.MdiParent = formCollection.MDImain
                formCollection.FrmMBP3Excel.sendoption(DS_COMPANY_MAS_MODE, DS_COMPANY_MAS_MODE_FALSE)
                formCollection.FrmMBP3Excel.Show()
            End If
        Else
            Dim datd As New selectdate
            Dim result2 As DialogResult = datd.ShowDialog()
            If datd.dt_from > 0 And datd.dt_to > 0 Then
                If formCollection.frmSelectFormat.FormOpenType = 1 Then
                    formCollection.FrmRegisterMBP3 = New RegisterMBP_3
                    formCollection.FrmRegisterMBP3.MdiParent = formCollection.MDImain
                    formCollection.FrmRegisterMBP3.sendoption(datd.dt_from, datd.dt_to)
                    formCollection.FrmRegisterMBP3.Show()
                ElseIf formCollection.frmSelectFormat.FormOpenType = 2 Then
                    formCollection.FrmMBP3Excel = New FrmMBP_3Excel
                    formCollection.FrmMBP3Excel.MdiParent = formCollection.MDImain
                    formCollection.FrmMBP3Excel.sendoption(datd.dt_from, datd.dt_to)
                    formCollection.FrmMBP3Excel.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three capital screens (authorised, issued, paid-up) each make a new MDI child on every
    ''' click and call Sendoption with no arguments.
    ''' </summary>
    Private Sub menu_Authorisedcapital_Click(sender As Object, e As EventArgs) Handles menu_Authorisedcapital.Click
        formCollection.frmAuthorisedCapital = New frm_AuthorisedCapital
        formCollection.frmAuthorisedCapital.MdiParent = formCollection.MDImain
        formCollection.frmAuthorisedCapital.Sendoption()
        formCollection.frmAuthorisedCapital.Show()

    End Sub

    ''' <summary>
    ''' Same pattern as the authorised capital screen, applied to issued capital.
    ''' </summary>
    Private Sub menu_issuedcapital_Click(sender As Object, e As EventArgs) Handles menu_issuedcapital.Click
        formCollection.frmIssuedCapital = New frm_issuedcaptial
        formCollection.frmIssuedCapital.MdiParent = formCollection.MDImain
        formCollection.frmIssuedCapital.Sendoption()
        formCollection.frmIssuedCapital.Show()
    End Sub

    ''' <summary>
    ''' Same pattern, applied to paid-up share capital.
    ''' </summary>
    Private Sub menu_PaidUpShareCapital_Click(sender As Object, e As EventArgs) Handles menu_PaidUpShareCapital.Click
        formCollection.frmPaidUpShareCapital = New frm_PaidUpShareCapital
        formCollection.frmPaidUpShareCapital.MdiParent = formCollection.MDImain
        formCollection.frmPaidUpShareCapital.Sendoption()
        formCollection.frmPaidUpShareCapital.Show()
    End Sub

    ''' <summary>
    ''' IsData takes a fresh exception holder from getNewObject; the holder is not read afterwards
    ''' here. True opens the update screen with QS_UPDATE. False opens the blank application master
    ''' with QS_ADD and False.
    ''' </summary>
    Private Sub menu_ApplicationMaster_Click(sender As Object, e As EventArgs) Handles menu_ApplicationMaster.Click
        Dim blnRet = False
        Dim objshare1 As ShareAppMas_BLL
        Dim wex As BrasatiaException.BrasatiaException
        wex = BrasatiaException.BrasatiaException.getNewObject
        objshare1 = New ShareAppMas_BLL
        blnRet = objshare1.IsData(CLSCompny.c_CoRegNo, wex)
        If blnRet = True Then

            formCollection.frmShareApplicationMasterNewUpdate = New frm_ShareApplicationMaster_NewOrUpdate
            formCollection.frmShareApplicationMasterNewUpdate.MdiParent = formCollection.MDImain
            formCollection.frmShareApplicationMasterNewUpdate.Sendoption(QueryString.QS_UPDATE)
            formCollection.frmShareApplicationMasterNewUpdate.Show()
        Else

            formCollection.frmShareApplicationMaster = New frm_ShareApplicationMaster
            formCollection.frmShareApplicationMaster.MdiParent = formCollection.MDImain
            formCollection.frmShareApplicationMaster.Sendoption(QueryString.QS_ADD, False)
            formCollection.frmShareApplicationMaster.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same shape as the application master handler, but keyed on board-meeting allotment data.
    ''' Existing data opens the allotment list in update mode; none opens a blank allotment entry in
    ''' add mode.
    ''' </summary>
    Private Sub menu_ShareAllotmentList_Click(sender As Object, e As EventArgs) Handles menu_ShareAllotmentList.Click

        Dim blnRet = False
        Dim objshare1 As ShareBoardMeeting_MBP1_BLL
        Dim wex As BrasatiaException.BrasatiaException
        wex = BrasatiaException.BrasatiaException.getNewObject
        objshare1 = New ShareBoardMeeting_MBP1_BLL
        blnRet = objshare1.IsDataExist(CLSCompny.c_CoRegNo, wex)
        If blnRet = True Then

            formCollection.frmShareAllotmentList = New frm_ShareAllotmentList
            formCollection.frmShareAllotmentList.MdiParent = formCollection.MDImain
            formCollection.frmShareAllotmentList.Sendoption(QueryString.QS_UPDATE)
            formCollection.frmShareAllotmentList.Show()
        Else

            formCollection.frmShareAllotment = New frm_ShareAllotment
            formCollection.frmShareAllotment.MdiParent = formCollection.MDImain
            formCollection.frmShareAllotment.Sendoption(QueryString.QS_ADD, False)
            formCollection.frmShareAllotment.Show()
        End If

    End Sub

    ''' <summary>
    ''' The ledger folio screen always opens in add mode; there is no record check.
    ''' </summary>
    Private Sub menu_LedgerFolio_Click(sender As Object, e As EventArgs) Handles menu_LedgerFolio.Click
        formCollection.frmLeadgerFolio = New frm_LedgerFolio
        formCollection.frmLeadgerFolio.MdiParent = formCollection.MDImain
        formCollection.frmLeadgerFolio.Sendoption(QueryString.QS_ADD, False)
        formCollection.frmLeadgerFolio.Show()
    End Sub

    ''' <summary>
    ''' Share payment details, like the ledger folio, always open in add mode.
    ''' </summary>
    Private Sub menu_SharePaymentDetail_Click(sender As Object, e As EventArgs) Handles menu_SharePaymentDetail.Click
        formCollection.frmSharePaymentDetail = New frm_SharePaymentDetail
        formCollection.frmSharePaymentDetail.MdiParent = formCollection.MDImain
        formCollection.frmSharePaymentDetail.Sendoption(QueryString.QS_ADD, False)
        formCollection.frmSharePaymentDetail.Show()
    End Sub

    ''' <summary>
    ''' Loads transfer data and chooses by the row count of the table named TBL_FB_Transferdetail.
    ''' The BLL reference is dropped before the check, since only the returned DataSet is used.
    ''' </summary>
    Private Sub menu_Transfershare_Click(sender As Object, e As EventArgs) Handles menu_Transfershare.Click
        Dim wex As BrasatiaException.BrasatiaException
        wex = BrasatiaException.BrasatiaException.getNewObject
        Dim dsshare As DataSet
        Dim objshare As Transfershare_BLL


        objshare = New Transfershare_BLL
        dsshare = objshare.Getformdata(CLSCompny.c_CompId)
        objshare = Nothing
        If dsshare.Tables("Applicantmasterid").Rows.Count > 0 Then
            ' The transfer list is shown modally with ShowDialog and has no MdiParent, so the menu
            ' waits until it closes.
            formCollection.frmListtransferdetail = New ListTransferdetail
            formCollection.frmListtransferdetail.sendoption()
            Dim result As DialogResult = formCollection.frmListtransferdetail.ShowDialog()
        Else
            ' With no transfer rows, the entry screen opens as an MDI child with G_DEFAULT for
            ' both option values.
            formCollection.frmTransdetails = New Frm_Transdetails
            formCollection.frmTransdetails.MdiParent = formCollection.MDImain
            formCollection.frmTransdetails.Sendoption(General.G_DEFAULT, General.G_DEFAULT)
            formCollection.frmTransdetails.Show()
        End If
    End Sub

    ''' <summary>
    ''' The single-file import is done entirely by ClsImportMultiXMLFormAoc4; this handler only
    ''' creates it, calls ImportSingle_MGT7_Aoc4 and drops the reference.
    ''' </summary>
    Private Sub mnuItm_ImportMGT7_Aoc4_Click(sender As Object, e As EventArgs) Handles mnuItm_ImportMGT7_Aoc4.Click
        Dim objaoc_Xml_Ex As ClsImportMultiXMLFormAoc4

        objaoc_Xml_Ex = New ClsImportMultiXMLFormAoc4

        objaoc_Xml_Ex.ImportSingle_MGT7_Aoc4()
        objaoc_Xml_Ex = Nothing
    End Sub

    ''' <summary>
    ''' The multi-file counterpart goes through ImportMultiAoc_4 on a new instance.
    ''' </summary>
    Private Sub mnuItem_selctMulti_MGT7_Click(sender As Object, e As EventArgs) Handles mnuItem_selctMulti_MGT7.Click
        Dim objaoc_Xml_Ex As ClsImportMultiXMLFormAoc4

        objaoc_Xml_Ex = New ClsImportMultiXMLFormAoc4

        objaoc_Xml_Ex.ImportMultiAoc_4()
        objaoc_Xml_Ex = Nothing
    End Sub

    ''' <summary>
    ''' The digital signature form is keyed only by the current registration number.
    ''' </summary>
    Private Sub mnuItem_UpdateDSC_Click(sender As Object, e As EventArgs) Handles mnuItem_UpdateDSC.Click
        WebUtilCs.ShowDigitalSignform.showform(CLSCompny.c_CoRegNo)
    End Sub

    ''' <summary>
    ''' The financial-year deletion picker is modal; its result is not used by this handler.
    ''' </summary>
    Private Sub DeleteFinancialMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteFinancialMenuItem.Click
        Dim frmDeleteSelectFY As New frm_SelectdelFyear
        frmDeleteSelectFY.SendOption()
        Dim result As DialogResult = frmDeleteSelectFY.ShowDialog()
        frmDeleteSelectFY.Dispose()
        frmDeleteSelectFY = Nothing
    End Sub

    ''' <summary>
    ''' Shows the period dialog modally, then re-reads the financial-year setting whatever the
    ''' dialog returned. The company-wide flag is refreshed from that value. If the dataset, the
    ''' table or the Financial_Year row is missing, the flag is left as it was.
    ''' </summary>
    Private Sub SetPeriodsMenuItem_Click(sender As Object, e As EventArgs) Handles SetPeriodsMenuItem.Click

        Dim selectCipro As New Frm_Period
        selectCipro.SendOption(General.SetFinancialPeriod)
        Dim result As DialogResult = selectCipro.ShowDialog()
        selectCipro.Dispose()
        selectCipro = Nothing
        Dim objGeneIn As New GeneralInfo_BLL
        Dim dtFYear As DataSet
        dtFYear = objGeneIn.GetDataFyear(General.Financial_Year, CLSCompny.c_CoRegNo)
        If dtFYear IsNot Nothing Then
            If dtFYear.Tables(RegTBL.TBL_FB_GeneralInfo) IsNot Nothing Then
                ' DataTable.Select filters on GI_NAME, so only the Financial_Year row is used even
                ' if the table holds other settings.
                Dim strRows() As DataRow = dtFYear.Tables(RegTBL.TBL_FB_GeneralInfo).Select("GI_NAME ='Financial_Year'")
                If strRows.Length > 0 Then
                    Dim decVal As Decimal = ENT.GIVALUE.GetValue(strRows(0).Item(RegTBL.GI_VALUE))
                    ' Any positive stored value turns the flag on: a value of 1 calls
                    ' compy_finalcialYear(True), while 0 or a negative value calls it with False.
                    If decVal > 0 Then
                        CLSCompny.compy_finalcialYear(True)
                    Else
                        CLSCompny.compy_finalcialYear(False)
                    End If

                End If

            End If

        End If
        dtFYear = Nothing
    End Sub

    ''' <summary>
    ''' Reads the period start and end fields from row 0 of the company master returned by the MBP-1
    ''' BLL. G_Main.CLA converts each field before trimming. Either value staying empty shows the
    ''' incomplete-data message; otherwise both are handed to Clsdateconversion.printmbp1date.
    ''' </summary>
    Private Sub setMBP1Printdate_Click(sender As Object, e As EventArgs) Handles setMBP1Printdate.Click
        Dim SendDate As String = ""
        Dim SstartDate As String = ""
        Dim dtsMBP1 As DataSet
        Dim objMbpBLL As New FormMBP1_BLL
        dtsMBP1 = objMbpBLL.GetMasterdata(CLSCompny.c_CoRegNo, CLSCompny.c_CompId)
        objMbpBLL = Nothing
        If dtsMBP1 IsNot Nothing Then
            If dtsMBP1.Tables(FB1DT.tbl_FB_CompanyMaster1) IsNot Nothing Then
                If dtsMBP1.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows.Count > 0 Then
                    SstartDate = G_Main.CLA(dtsMBP1.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows(0).Item(FB1DT.fld_PeroidofperiodR)).Trim
                    SendDate = G_Main.CLA(dtsMBP1.Tables(FB1DT.tbl_FB_CompanyMaster1).Rows(0).Item(FB1DT.fld_PeroidtoperiodR)).Trim
                End If
            End If
        End If
        objMbpBLL = Nothing
        dtsMBP1 = Nothing
        ' Or checks both values; a missing start or a missing end alone is enough to show the
        ' message and skip the print-date call.
        If SendDate.Trim.Length = 0 Or SstartDate.Trim.Length = 0 Then
            Dim Result As DialogResult
            Result = MessageBox.Show(MsgConstValue.msgc_5, CLSCompny.c_CoName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            ' The first call passes the two period strings, the MBP-1 print field name and an
            ' empty string. The parameterless overload is then called and its result kept in lst,
            ' which this handler does not read.
            Clsdateconversion.printmbp1date(SstartDate, SendDate, FB1DT.fld_MBP1PeriodPrint, "")
            Dim lst As Object = Clsdateconversion.printmbp1date()

        End If


    End Sub
    ''' <summary>
    ''' The Word automation form gets no MdiParent, so it opens as a separate top-level window.
    ''' </summary>
    Private Sub MenuItemWrdAutomation_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemWrdAutomation.Click

        formCollection.frmWrdAutomation = New frmWrdAutomation
        formCollection.frmWrdAutomation.SendOption(General.G_DEFAULT)

        formCollection.frmWrdAutomation.Show()
    End Sub

    ''' <summary>
    ''' The executable path is the startup folder joined with CLSCompny.xmlFilepath. Shell with Wait
    ''' True and a 1000 ms timeout blocks for at most one second. It returns 0 if the program exited
    ''' within that time, otherwise its process id.
    ''' </summary>
    Private Sub mnuItem_opXBRL_Click(sender As Object, e As EventArgs) Handles mnuItem_opXBRL.Click
        Try
            Dim strFilename As String = String.Concat(Application.StartupPath, "\", CStr(CLSCompny.xmlFilepath))
            Dim IntReturnVal As Integer = Shell(strFilename, AppWinStyle.NormalFocus, True, 1000)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub menu_SupportManual_Click(sender As Object, e As EventArgs) Handles menu_SupportManual.Click
        ' Process.Start on the PDF path opens it in whatever program Windows has associated with
        ' .pdf files. A missing file shows an error box instead.
        If File.Exists(Application.StartupPath & "\Support\Support.pdf") = True Then
            System.Diagnostics.Process.Start(Application.StartupPath & "\Support\Support.pdf")
        Else
            Dim Result As DialogResult
            Result = MessageBox.Show("Contact Web23ac Helpdesk", CLSCompny.c_CoName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Every click makes a new support form under the MDI main form; no earlier instance is reused
    ''' or tracked.
    ''' </summary>
    Private Sub menu_Support_Click(sender As Object, e As EventArgs) Handles menu_Support.Click

        Dim framesupport As New frm_Support
        framesupport.SendOption()

        framesupport.MdiParent = formCollection.MDImain
        framesupport.Show()

    End Sub
End Class
