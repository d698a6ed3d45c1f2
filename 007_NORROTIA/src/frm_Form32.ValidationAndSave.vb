Option Compare Text

Imports Microsoft.VisualBasic.FileIO
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.Util
Imports WebControlCS
Imports WebControlCS.GroupDataGridView
Imports WebControlCS.UtilHelper
Imports WebControlCS.Repeater
Imports WebUtilCS
Imports WebUtilCS.BrowserInfo
Imports WebWinFormsUI.Docking
Imports WebWinFormsUI

Imports BrasatiaException
Imports System.Text.RegularExpressions



Partial Public Class frm_Form32
    Inherits System.Windows.Forms.Form

#Region " Declaration "

    ''' <summary>
    ''' Error holder handed to Insert; its DatabaseError text is shown when Insert returns zero
    ''' or less.
    ''' </summary>
    Dim objwebtelerr As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Copied, together with FYear, onto the filing header and onto every staged director
    ''' record so they share the same form type and financial year.
    ''' </summary>
    Dim FormType As String
    Dim FYear As Integer
    ''' <summary>
    ''' Key of the saved filing, sent as the header ID on the next save; it is set from Insert's
    ''' return value after a successful save.
    ''' </summary>
    Dim _PKey As Integer

    Dim _rowAffected As Integer


    ''' <summary>
    ''' Pattern used on the PAN cell of added-director rows during validation.
    ''' </summary>
    Dim reg_Digit As Regex

    ''' <summary>
    ''' List handed to Insert together with the staged header and director data.
    ''' </summary>
    Dim arrList_Dins As ArrayList


#End Region


    ''' <summary>
    ''' Returns True only when every check passes; each failed check shows its own message,
    ''' moves focus to the offending grid or control and leaves the result False.
    ''' </summary>
    Private Function validatedata() As Boolean

        ' Every early Exit Function below returns this False, just as the explicit Return
        ' False branches do.
        validatedata = False

        Dim CheckflagofParent As Integer

        CheckflagofParent = 0

        ' Counts the checked existing-director rows; an unset check cell compares unequal to
        ' True and so counts as unchecked.
        For i As Integer = 0 To Me.dgv_Dirsdetails.Rows.Count - 1 Step 1

            If Me.dgv_Dirsdetails.Item(colHdr_Dirsdetails_Check.Index, i).Value = True Then

                CheckflagofParent = CheckflagofParent + 1

            End If
        Next


        If CheckflagofParent = 0 Then
            MessageBox.Show(ErrorMsg(EMSG.Exe0002), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.dgv_Dirsdetails.Focus()
            Exit Function
        End If

        If CheckflagofParent > 2 Then
            MessageBox.Show(ErrorMsg(EMSG.Exe0030), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)

            dgv_Dirsdetails.Focus()
            Exit Function
        End If

        For i As Integer = 0 To Me.dgv_Dirsdetails.Rows.Count - 1 Step 1

            If Me.dgv_Dirsdetails.Item(colHdr_Dirsdetails_Check.Index, i).Value = True Then

                ' A checked existing director needs a cessation date; the message joins
                ' Exe0028, the one-based row number and Exe0029, so the fourth row reports 4.
                If NullToValue(Me.dgv_Dirsdetails.Rows(i).Cells(colHdr_Dirsdetails_CessationDate.Index).Value, "").ToString.Trim.Length = 0 Then

                    MessageBox.Show(ErrorMsg(EMSG.Exe0028) & (i + 1) & ErrorMsg(EMSG.Exe0029), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.dgv_Dirsdetails.Focus()
                    Exit Function
                End If
            End If

            ' Rows whose ID cell is empty or zero skip the Tag check below; an empty cell
            ' becomes "0" first.
            If NullToValue(Me.dgv_Dirsdetails.Rows(i).Cells(colHdr_Dirsdetails_ID.Index).Value, "0") = 0 Then
                Continue For
            End If

            If Me.dgv_Dirsdetails.Rows(i).Tag IsNot Nothing Then

                Dim result As System.Windows.Forms.DialogResult

                result = MessageBox.Show(ErrorMsg(EMSG.Exe0046) & (i + 1) & (vbNewLine & "Do You Want Save Address?"), VVC, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Error)

                If result = System.Windows.Forms.DialogResult.Cancel Then
                    Me.dgv_Dirsdetails.Focus()
                    Exit Function
                End If
            End If
        Next

        Dim CheckingCountFlagAddNew As Integer
        CheckingCountFlagAddNew = 0

        ' Counts checked rows in the add-director grid, which is also capped at two.
        For i As Integer = 0 To Me.dgv_AddDirsdetails.Rows.Count - 1 Step 1

            If Me.dgv_AddDirsdetails.Item(colHdr_Dirsdetails_Check.Index, i).Value = True Then

                CheckingCountFlagAddNew = CheckingCountFlagAddNew + 1

            End If

        Next

        If CheckingCountFlagAddNew > 2 Then

            MessageBox.Show(ErrorMsg(EMSG.Exe0030), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)

            dgv_AddDirsdetails.Focus()
            Exit Function
        End If

        Dim clDOA As CalendarCell
        Dim cdt As Date
        Dim cdt1 As Date

        For i As Integer = 0 To Me.dgv_AddDirsdetails.Rows.Count - 1 Step 1

            If Me.dgv_AddDirsdetails.Item(colHdr_Dirsdetails_Check.Index, i).Value = True Then

                ' For each checked added director, designation and category must be filled; a
                ' failing cell is painted red so the user can find it.
                If NullToValue(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Designation.Index).Value, "").ToString.Trim.Length = 0 Then
                    Dim designationResult As System.Windows.Forms.DialogResult = MessageBox.Show(ErrorMsg(EMSG.Exe0050), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Designation.Index).Style.BackColor = Color.Red
                    Me.dgv_AddDirsdetails.Focus()
                    Return False
                End If

                If NullToValue(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Category.Index).Value, "").ToString.Trim.Length = 0 Then
                    Dim categoryResult As System.Windows.Forms.DialogResult = MessageBox.Show(ErrorMsg(EMSG.Exe0052), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Category.Index).Style.BackColor = Color.Red
                    Me.dgv_AddDirsdetails.Focus()
                    Return False
                End If

                If reg_Digit.IsMatch(NullToValue(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_PAN.Index).Value, "").ToString.Trim) = True And NullToValue(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_PAN.Index).Value, "").ToString.Trim.Length > 10 Then
                    MessageBox.Show(ErrorMsg(EMSG.Exe0053), strError_Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_PAN.Index).Style.BackColor = Color.Red
                    Me.dgv_AddDirsdetails.Focus()
                    Exit Function
                End If

                If NullToValue(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Category.Index).Value, "").ToString.Trim.Length = 0 Then
                    MessageBox.Show(ErrorMsg(EMSG.Exe0052), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Category.Index).Style.BackColor = Color.Red
                    Me.dgv_AddDirsdetails.Focus()
                    Return False
                End If

                ' For an appointment filing, a new category still showing the placeholder
                ' "SELECT" is rejected; the comparison is made on the upper-cased, trimmed
                ' text.
                If Me.rbtn_ADWithDIN.Checked = True Then
                    If NullToValue(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_NewCategory.Index).Value, "").ToString.Trim.ToUpper() = "SELECT" Then
                        Dim newCategoryResult As System.Windows.Forms.DialogResult = MessageBox.Show("Please Enter New Category Of Director.", VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_NewCategory.Index).Style.BackColor = Color.Red
                        Me.dgv_AddDirsdetails.Focus()
                        Return False
                    End If
                End If
                ' For a cessation filing, each checked added director needs a cessation date
                ' that is at least one year after the DOA.
                If Me.rbtn_CDWithDIN.Checked = True Then
                    If NullToValue(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_CessationDate.Index).Value, "").ToString.Trim.Length = 0 Then
                        Dim cessationResult As System.Windows.Forms.DialogResult = MessageBox.Show("Please Enter Cessation Date Of Director.", VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_CessationDate.Index).Style.BackColor = Color.Red
                        Me.dgv_AddDirsdetails.Focus()
                        Return False
                    Else
                        clDOA = CType(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_CessationDate.Index), CalendarCell)
                        cdt = CType(CType(Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_DOA.Index), CalendarCell).Value, Date)
                        cdt1 = CType(clDOA.Value, Date)
                        ' The date must not be earlier than DOA plus one year; DOA 15 Mar 2020
                        ' gives 15 Mar 2021, so 14 Mar 2021 is rejected and 15 Mar 2021 passes
                        ' because equal dates are not greater.
                        If cdt.AddYears(1) > cdt1 Then
                            MessageBox.Show("Cessation Date Is Less Than DOA + 1 Year.", VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Me.dgv_AddDirsdetails.Rows(i).Cells(colHdr_Dirsdetails_CessationDate.Index).Style.BackColor = Color.Red
                            Me.dgv_AddDirsdetails.Focus()
                            Return False
                        End If
                    End If
                End If

            End If
        Next

        ' A cessation filing also needs a resolution number and a ticked date of filing.
        If Me.rbtn_CDWithDIN.Checked = True Then
            If Me.txt_ResoNum.Text.Trim.Length = 0 Then
                MessageBox.Show(ErrorMsg(EMSG.Exe0057), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_ResoNum.Focus()
                Exit Function
            End If

            If Me.chk_DOF.Checked = False Then
                MessageBox.Show(ErrorMsg(EMSG.Exe0058), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.chk_DOF.Focus()
                Exit Function
            End If
        End If

        ' A digital signatory is required for both filing types.
        If Me.cmb_DigiSignedBy.Text.Trim.Length = 0 Then
            MessageBox.Show(ErrorMsg(EMSG.Exe0059), VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.cmb_DigiSignedBy.Focus()
            Exit Function
        End If

        validatedata = True

        Return validatedata

    End Function


    ''' <summary>
    ''' The save the Save button runs once its checks pass; it stages all data, calls the business
    ''' layer and reports either success or the database error.
    ''' </summary>
    Private Sub procDataSave()
        ' The wait window is shown and DoEvents lets it paint before the business calls, which
        ' block the UI thread.
        frmwait = New frm_wait()
        frmwait.Show()
        Application.DoEvents()
        Try
        objform32bll = New Form32_BLL
        objwebtelerr = BrasatiaException.BrasatiaException.getNewObject

        ' Order matters here: Form32_DirsDataList builds ghTable, which updateresdate reads on
        ' the next line, and both staging steps must finish before Insert sends the staged
        ' lists.
        Call form32Data()

        Call Form32_DirsDataList()
        Call Form32_AddDirsList()

        Dim _status As Boolean = False
        _status = objform32bll.updateresdate(VVS, ghTable)


        ' Insert Form
        _rowAffected = objform32bll.Insert(VVS, objwebtelerr, arrList_Dins)

        ' A positive result is treated as the new filing's key; it is stored, the controls are
        ' enabled and the saved record is shown again from that key.
        If _rowAffected > 0 Then
            _PKey = _rowAffected
            Call enableall()
            Call DisplayData(_rowAffected)

            ' The wait window is closed and the UI is pumped before the message box, so the
            ' message box does not appear behind the wait window.
            frmwait.Close()
            Application.DoEvents()

            Dim REc_Successfully_Saved As System.Windows.Forms.DialogResult
            REc_Successfully_Saved = MessageBox.Show(ErrorMsg(EMSG.Information10), VVC, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmwait.Close()
            Application.DoEvents()

            ' On zero or less, the text Insert placed in the error holder is shown instead.
            MessageBox.Show(objwebtelerr.DatabaseError, VVC, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The business object is dropped so the next save starts with a new one.
        objform32bll = Nothing
        Finally
            frmwait.Dispose()
        End Try
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Copies the header fields from the controls into Data_Form32 and adds them to the BLL's
    ''' form list.
    ''' </summary>
    Private Sub form32Data()

        ' Zero on a first save; after a successful save this carries the stored key, so saving
        ' again passes that key.
        objform32bll.Data_Form32.ID = _PKey

        ' FormFor is "AD" for an appointment and "CD" for a cessation; if neither option is
        ' checked, it is left unassigned.
        If Me.rbtn_ADWithDIN.Checked = True Then
            objform32bll.Data_Form32.FormFor = "AD"
        ElseIf Me.rbtn_CDWithDIN.Checked = True Then
            objform32bll.Data_Form32.FormFor = "CD"
        End If

        objform32bll.Data_Form32.ResoNum = Me.txt_ResoNum.Text

        If Me.chk_DOF.Checked = True Then
            ' The date of filing is set only when its picker is ticked; otherwise the property
            ' keeps whatever value it already had.
            objform32bll.Data_Form32.DateOfFiling = CStr(NullToValue(DateToNumber(Me.chk_DOF.Value), ""))
        End If

        ' The signatory's item data, not the displayed text, is what gets stored.
        objform32bll.Data_Form32.DigiSignedBy = CStr(Me.cmb_DigiSignedBy.ItemData(Me.cmb_DigiSignedBy.SelectedIndex))

        ' Certified-by is optional and is set only when a list entry is selected.
        If Me.cmb_CertifiedBy.SelectedIndex >= 0 Then
            objform32bll.Data_Form32.CertifiedBy = CStr(Me.cmb_CertifiedBy.ItemData(Me.cmb_CertifiedBy.SelectedIndex))
        End If

        objform32bll.Data_Form32.FrmType = FormType
        objform32bll.Data_Form32.FYear = FYear

        objform32bll.AddForm32List()
    End Sub

    ''' <summary>
    ''' Map from director row ID to the AppointDin cell value; it is rebuilt on every save and
    ''' handed to updateresdate.
    ''' </summary>
    Dim ghTable As Hashtable
    Private Sub Form32_DirsDataList()
        ghTable = New Hashtable


        Dim iCount As Integer


        ' Checked rows send their full details; unchecked rows that already have a positive ID
        ' are still sent, with only the ID and FlagN1 set.
        For iCount = 0 To Me.dgv_Dirsdetails.Rows.Count - 1 Step 1

            If Me.dgv_Dirsdetails.Item(colHdr_Dirsdetails_Check.Index, iCount).Value = True Then
                objform32bll.Data_Form32_DirDtls.FlagN2 = 0

                objform32bll.Data_Form32_DirDtls.NameOfDir_Main = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_Name.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.DINOfDir_Main = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_DIN.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.Appntmnt_Cess_ChngInDesig = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_ADCDCIC.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.DateOfAppntmntOrChngInDesig = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_DOA.Index).Value, ""))


                objform32bll.Data_Form32_DirDtls.Appntmnt_Desig = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_Designation.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.Appntmnt_Category = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_Category.Index).Value, ""))


                objform32bll.Data_Form32_DirDtls.Chairman = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_Chairman.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.ExecDirector = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_ManagingWholeTimeDir.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.NonExecDirector = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_NonExecDir.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.AltDir_Name = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_AlternateDir.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.AltDir_DIN = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_AltDirDIN.Index).Value, ""))



                objform32bll.Data_Form32_DirDtls.NomDir_Name = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_NomineeDir.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.EmailID = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_EmailId.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.Cess_DirOrMD = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_CIOM.Index).Value, ""))


                objform32bll.Data_Form32_DirDtls.CessDate_From = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_CessationDate.Index).Value, ""))

                objform32bll.Data_Form32_DirDtls.ReasonForCess = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_ReasonForCessation.Index).Value, ""))
                objform32bll.Data_Form32_DirDtls.ID = CInt(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_ID.Index).Value, "0"))

                objform32bll.Data_Form32_DirDtls.arrList_OE = CType(Me.dgv_Dirsdetails.Rows(iCount).Tag, ArrayList)

                ' Tags each record with its grid position; for example, row 3 gives "OE3".
                objform32bll.Data_Form32_DirDtls.FlagC1 = "OE" & CStr(iCount)

                objform32bll.Data_Form32_DirDtls.FlagC2 = CStr(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_RateRemuneration.Index).Value, ""))

                ' The hidden capital cell is converted to Double, and an empty cell becomes 0.
                objform32bll.Data_Form32_DirDtls.FlagN3 = CDbl(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_AuthorisedCapitalHidden.Index).Value, "0"))


                objform32bll.Data_Form32_DirDtls.FrmType = FormType
                objform32bll.Data_Form32_DirDtls.FYear = FYear

                ' Only rows with a non-empty AppointDin are added; a later checked row with the
                ' same ID value replaces the earlier entry.
                If NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_AppointDin.Index).Value, "").ToString.Trim.Length > 0 Then
                    ghTable(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_ID.Index).Value, "0")) = NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_AppointDin.Index).Value, "")

                End If


                If Me.dgv_Dirsdetails.Rows(iCount).Tag IsNot Nothing Then

                    objform32bll.Data_Form32_DirDtls.arrList_OE = CType(Me.dgv_Dirsdetails.Rows(iCount).Tag, ArrayList)

                Else

                    objform32bll.Data_Form32_DirDtls.arrList_OE = New ArrayList


                End If
                ' Appends the current staged director values to the BLL's director list; this
                ' runs once per qualifying row.
                objform32bll.AddForm32_DirDtls_List()


            ElseIf NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_ID.Index).Value, "0") > 0 Then
                objform32bll.Data_Form32_DirDtls.FlagN1 = 0

                objform32bll.Data_Form32_DirDtls.ID = CInt(NullToValue(Me.dgv_Dirsdetails.Rows(iCount).Cells(colHdr_Dirsdetails_ID.Index).Value, "0"))
                objform32bll.AddForm32_DirDtls_List()

            End If



        Next

    End Sub

End Class
